Imports System.Data.SqlClient

''' <summary>
''' Checklist (InspeccionMaq) of one machine. The caller fills the public fields and txtAccion
''' (1 new, 2 edit, 3 view) before showing it; a new checklist takes a free folio issued to its
''' responsible (Folios_InspeccionMAQ).
''' </summary>
Public Class FrmInspeccionMaquinaria
    ''' <summary>
    ''' iChange guards the two SelectedIndexChanged handlers. It is 0 while the code itself fills or
    ''' rebinds the responsible and folio combos, so those handlers exit at once. It is 1 the rest
    ''' of the time, so changes the user makes reload folios or set serie and folio.
    ''' </summary>
    Private iChange As Integer

    Private Sub FrmInspeccionMaquinaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The responsible list is filled while iChange is 0, so selection changes raised by the
        ' fill do not run CargaFoliosLibres.
        iChange = 0
        CargaEmpleados(CboResponsable, False, "", "")
        ' The form starts with no responsible, so no folios are listed until the user picks one.
        CboResponsable.SelectedIndex = -1
        CboTipoTransporte.Items.Clear()
        CboTipoTransporte.Items.AddRange(New Object() {"PROPIO", "CLIENTE", "OTRO"})
        ' From here on, changes to the responsible or folio combos run their handlers.
        iChange = 1
    End Sub

    ''' <summary>
    ''' The form may be shown again (default instance), so the mode the caller set in txtAccion is
    ''' applied every time it becomes visible.
    ''' </summary>
    Private Sub FrmInspeccionMaquinaria_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding or closing the form also raises VisibleChanged, so the mode is applied only when
        ' the form becomes visible.
        If Not Me.Visible Then Exit Sub

        ' Val gives 0 for empty or non-numeric text, which matches no case; the form then keeps
        ' whatever it last showed.
        Select Case Val(txtAccion.Text)
            Case 1
                Me.Text = My.Application.Info.ProductName & " ( Nuevo Check List de Maquinaria )"
                ' Limpia clears the folio list and the checklist fields left by an earlier use of
                ' the same instance. It does not touch TxtId_Maquinaria or the machine fields, so
                ' an id set by the caller is still there for the line below.
                Limpia()
                ActivaControles(True)
                CboResponsable.Enabled = True
                CboFolio.Enabled = True
                If Len(Trim(TxtId_Maquinaria.Text)) > 0 Then TraerMaquinaria(TxtId_Maquinaria.Text)
            Case 2, 3
                If Val(txtAccion.Text) = 2 Then
                    Me.Text = My.Application.Info.ProductName & " ( Modificar Check List " & Trim(txtSerie.Text) & " " & Trim(txtFolio.Text) & " )"
                Else
                    Me.Text = My.Application.Info.ProductName & " ( Consultar Check List " & Trim(txtSerie.Text) & " " & Trim(txtFolio.Text) & " )"
                End If
                ' In modify and view the responsible and folio identify the stored record, so they
                ' cannot be changed.
                CboResponsable.Enabled = False
                CboFolio.Enabled = False
                ' TraerDatos reads the record by the txtSerie and txtFolio values the caller set
                ' before showing the form.
                If Not TraerDatos(txtSerie.Text, txtFolio.Text) Then
                    MsgBox("El Check List " & Trim(txtSerie.Text) & " " & Trim(txtFolio.Text) & " No Ha Sido Localizado, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
                End If
                ' Only modify (2) enables the editable fields; view (3) leaves them disabled.
                ActivaControles(Val(txtAccion.Text) = 2)
        End Select
    End Sub

    Private Sub Limpia()
        ' A ComboBox with a DataSource does not allow changes to its Items, so the binding is
        ' released before Items.Clear.
        CboFolio.DataSource = Nothing
        CboFolio.Items.Clear()
        ' With iChange at 1 in new mode, this raises the responsible handler, which clears serie
        ' and folio and exits because the index is -1.
        CboResponsable.SelectedIndex = -1
        txtSerie.Text = ""
        txtFolio.Text = ""
        DpFecha.Value = Date.Today
        txtHoras.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""
        txtChofer.Text = ""
        CboTipoTransporte.SelectedIndex = -1
        txtTransporte.Text = ""
        txtPlacas.Text = ""
    End Sub

    ''' <summary>
    ''' Only the editable checklist fields are toggled here; the responsible and folio combos are
    ''' enabled or disabled by the caller per mode.
    ''' </summary>
    Private Sub ActivaControles(ByVal bActivo As Boolean)
        TxtId_Maquinaria.Enabled = bActivo
        BtnBuscaMaquinaria.Enabled = bActivo
        DpFecha.Enabled = bActivo
        txtHoras.Enabled = bActivo
        txtDeDir.Enabled = bActivo
        txtDeCiudad.Enabled = bActivo
        txtDeEdo.Enabled = bActivo
        txtDePais.Enabled = bActivo
        txtADir.Enabled = bActivo
        txtACiudad.Enabled = bActivo
        txtAEdo.Enabled = bActivo
        txtAPais.Enabled = bActivo
        txtChofer.Enabled = bActivo
        CboTipoTransporte.Enabled = bActivo
        txtTransporte.Enabled = bActivo
        txtPlacas.Enabled = bActivo
    End Sub

    ''' <summary>
    ''' Lists the folios issued to the responsible that no checklist has taken yet.
    ''' </summary>
    Private Sub CargaFoliosLibres()
        ' Any error jumps to L0, which sets iChange back to 1 so the handlers are not left
        ' switched off.
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Select F.Serie, F.Folio From Folios_InspeccionMAQ F"
        ' A null Usado counts as unused.
        Sql = Sql & " Where F.Id_Empresa = @Id_Empresa And F.Id_Empleado = @Id_Empleado And Coalesce(F.Usado,0) = 0"
        ' A folio already used by a checklist is also left out, even if its Usado flag was never
        ' set.
        Sql = Sql & " And Not Exists (Select I.Folio From InspeccionMaq I Where I.Serie = F.Serie And I.Folio = F.Folio)"
        Sql = Sql & " Order By F.Serie, F.Folio"

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        ' The employee filter is the SelectedValue of the responsible combo.
        Cmd.Parameters.AddWithValue("@Id_Empleado", CboResponsable.SelectedValue)
        Dim Rs As SqlDataReader = Cmd.ExecuteReader

        ' Texto is what the user sees. For example, serie "A" and folio 15 give "A - 15". Serie is
        ' kept in the row so CboFolio_SelectedIndexChanged can read it back from the DataRowView.
        Dim Tabla As New DataTable("Folios")
        Tabla.Columns.Add("Serie", GetType(String))
        Tabla.Columns.Add("Folio", GetType(Integer))
        Tabla.Columns.Add("Texto", GetType(String))
        Do While Rs.Read
            Tabla.Rows.Add(Trim(Rs.Item("Serie")), Rs.Item("Folio"), Trim(Rs.Item("Serie")) & " - " & Rs.Item("Folio"))
        Loop
        Rs.Close()
        Rs = Nothing
        Cmd = Nothing

        ' Binding a DataSource can raise SelectedIndexChanged. With iChange at 0 those events are
        ' ignored until the index is reset to -1.
        iChange = 0
        CboFolio.DataSource = Tabla
        CboFolio.DisplayMember = "Texto"
        CboFolio.ValueMember = "Folio"
        CboFolio.SelectedIndex = -1
        iChange = 1
        ' With iChange back at 1, selecting row 0 runs CboFolio_SelectedIndexChanged, which fills
        ' txtSerie and txtFolio with the first free folio. With no free folio they stay empty, and
        ' Accept refuses to save.
        If Tabla.Rows.Count > 0 Then CboFolio.SelectedIndex = 0
        Exit Sub
L0:
        iChange = 1
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( CargaFoliosLibres )")
    End Sub

    Private Sub CboResponsable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboResponsable.SelectedIndexChanged
        ' Both checks are needed: programmatic fills set iChange to 0, and in modify or view the
        ' responsible is fixed.
        If iChange = 0 Or Val(txtAccion.Text) <> 1 Then Exit Sub
        ' Serie and folio are cleared first, so a new responsible never keeps the previous
        ' responsible's folio.
        txtSerie.Text = ""
        txtFolio.Text = ""
        If CboResponsable.SelectedIndex < 0 Then Exit Sub
        CargaFoliosLibres()
    End Sub

    Private Sub CboFolio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboFolio.SelectedIndexChanged
        If iChange = 0 Or Val(txtAccion.Text) <> 1 Then Exit Sub
        If CboFolio.SelectedIndex < 0 Then
            txtSerie.Text = ""
            txtFolio.Text = ""
        Else
            ' SelectedItem is a DataRowView only when the combo is bound to the table from
            ' CargaFoliosLibres. TraerDatos puts a plain string here, but it does so with iChange
            ' at 0 and outside new mode, so this line is not reached then.
            txtSerie.Text = CType(CboFolio.SelectedItem, DataRowView).Item("Serie")
            txtFolio.Text = CType(CboFolio.SelectedItem, DataRowView).Item("Folio")
        End If
    End Sub

    ''' <summary>
    ''' Fills the machine fields (client, type, brand, model and serials) of the machine given.
    ''' </summary>
    Private Function TraerMaquinaria(ByVal IdMaquinaria As String) As Boolean
        ' The result is True only when the machine row is found. On an error the message is shown
        ' and False is returned.
        On Error GoTo L0
        Dim Sql As String = ""
        ' Because of the inner joins, a machine with no client, brand, model or type row is not
        ' found. The serials are coalesced so Trim never receives a null.
        Sql = Sql & " Select M.Id_Maquinaria, C.Nombre as Cliente, T.TipoMaquinaria, Ma.Marca, Mo.Modelo, M.Serie,"
        Sql = Sql & " Coalesce(M.SerieMotor,'') as SerieMotor, Coalesce(M.SerieTransmision,'') as SerieTransmision"
        Sql = Sql & " From Maquinaria M"
        Sql = Sql & " Inner Join Marcas Ma on Ma.Id_Marca = M.Id_Marca"
        Sql = Sql & " Inner Join ModeloMaquinaria Mo on Mo.Id_Modelo = M.Id_Modelo"
        Sql = Sql & " Inner Join TipoMaquinaria T on T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria"
        Sql = Sql & " Inner Join Clientes C on C.Id_Cliente = M.Id_Cliente"
        Sql = Sql & " Where M.Id_Maquinaria = @Id_Maquinaria"

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        ' Val turns non-numeric text into 0 and uses only leading digits, so "12abc" looks up
        ' machine 12.
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", Val(IdMaquinaria))
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        TraerMaquinaria = False
        ' When no row is found the machine fields keep their previous values; only the return
        ' value reports the miss.
        If Rs.Read Then
            ' The id is written back from the database, so text such as " 12" becomes "12".
            TxtId_Maquinaria.Text = Rs.Item("Id_Maquinaria")
            txtNomCliente.Text = Trim(Rs.Item("Cliente"))
            txtTipoMaquinaria.Text = Trim(Rs.Item("TipoMaquinaria"))
            txtMarca.Text = Trim(Rs.Item("Marca"))
            txtModelo.Text = Trim(Rs.Item("Modelo"))
            txtSerieChasis.Text = Trim(Rs.Item("Serie"))
            txtSerieMotor.Text = Trim(Rs.Item("SerieMotor"))
            txtSerieTransmision.Text = Trim(Rs.Item("SerieTransmision"))
            TraerMaquinaria = True
        End If
        Rs.Close()
        Rs = Nothing
        Cmd = Nothing
        Exit Function
L0:
        TraerMaquinaria = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerMaquinaria )")
    End Function

    ''' <summary>
    ''' Loads the checklist Serie/Folio with its responsible and its machine.
    ''' </summary>
    Private Function TraerDatos(ByVal Serie As String, ByVal Folio As String) As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        ' The responsible is the employee the folio was issued to. The left join lets a checklist
        ' whose folio row is missing still load, with an empty responsible.
        Sql = Sql & " Select I.*, Coalesce((Select E.Nombre From Nom_Empleados E Where E.Id_Empleado = F.Id_Empleado),'') as Responsable"
        Sql = Sql & " From InspeccionMaq I"
        Sql = Sql & " Left Join Folios_InspeccionMAQ F on F.Serie = I.Serie and F.Folio = I.Folio"
        Sql = Sql & " Where I.Serie = @Serie And I.Folio = @Folio"

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Serie", Trim(Serie))
        Cmd.Parameters.AddWithValue("@Folio", Val(Folio))
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        Dim IdMaquinaria As String = ""
        TraerDatos = False
        If Rs.Read Then
            ' iChange is 0 while both combos are changed, so neither handler reloads folios or
            ' clears serie and folio.
            iChange = 0
            ' The responsible is matched by exact name; no match gives -1 and leaves the combo
            ' empty.
            CboResponsable.SelectedIndex = CboResponsable.FindStringExact(Trim(Rs.Item("Responsable")))
            CboFolio.DataSource = Nothing
            CboFolio.Items.Clear()
            ' In modify and view the folio combo holds only the loaded folio as plain text, such
            ' as "A - 15".
            CboFolio.Items.Add(Trim(Rs.Item("Serie")) & " - " & Rs.Item("Folio"))
            CboFolio.SelectedIndex = 0
            iChange = 1
            txtSerie.Text = Trim(Rs.Item("Serie"))
            txtFolio.Text = Rs.Item("Folio")
            DpFecha.Value = Rs.Item("Fecha")
            IdMaquinaria = Rs.Item("Id_Maquinaria")
            ' Tipo and Movimiento take the stored values only when the labels are empty, so values
            ' the caller placed in them are kept.
            If lblTipo.Text = "" Then lblTipo.Text = Trim(Rs.Item("Tipo") & "")
            If lblMovimientoOrigen.Text = "" Then lblMovimientoOrigen.Text = Trim(Rs.Item("Movimiento") & "")
            ' Appending "" turns a DBNull column into an empty string before it reaches the text
            ' box.
            txtHoras.Text = Rs.Item("Horas") & ""
            txtDeDir.Text = Trim(Rs.Item("DeDir") & "")
            txtDeCiudad.Text = Trim(Rs.Item("DeCiudad") & "")
            txtDeEdo.Text = Trim(Rs.Item("DeEdo") & "")
            txtDePais.Text = Trim(Rs.Item("DePais") & "")
            txtADir.Text = Trim(Rs.Item("ADir") & "")
            txtACiudad.Text = Trim(Rs.Item("ACiudad") & "")
            txtAEdo.Text = Trim(Rs.Item("AEdo") & "")
            txtAPais.Text = Trim(Rs.Item("APais") & "")
            txtChofer.Text = Trim(Rs.Item("Chofer") & "")
            CboTipoTransporte.Text = Trim(Rs.Item("TipoTransporte") & "")
            txtTransporte.Text = Trim(Rs.Item("Transporte") & "")
            txtPlacas.Text = Trim(Rs.Item("Placas") & "")
            TraerDatos = True
        End If
        Rs.Close()
        Rs = Nothing
        Cmd = Nothing
        ' The reader is closed first because TraerMaquinaria opens its own reader on the same
        ' shared connection.
        If TraerDatos Then TraerMaquinaria(IdMaquinaria)
        Exit Function
L0:
        iChange = 1
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatos )")
    End Function

    ''' <summary>
    ''' Adds the values of the checklist fields to a command.
    ''' </summary>
    Private Sub AgregaParametros(ByVal Cmd As SqlCommand)
        ' Insertar and Actualizar both use this list, so each parameter name here must appear in
        ' both statements.
        Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
        Cmd.Parameters.AddWithValue("@Folio", Val(txtFolio.Text))
        ' Only the date part of the picker is stored.
        Cmd.Parameters.AddWithValue("@Fecha", DpFecha.Value.Date)
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", Val(TxtId_Maquinaria.Text))
        Cmd.Parameters.AddWithValue("@Tipo", Trim(lblTipo.Text))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(lblMovimientoOrigen.Text))
        Cmd.Parameters.AddWithValue("@DeDir", Trim(txtDeDir.Text))
        Cmd.Parameters.AddWithValue("@DeCiudad", Trim(txtDeCiudad.Text))
        Cmd.Parameters.AddWithValue("@DeEdo", Trim(txtDeEdo.Text))
        Cmd.Parameters.AddWithValue("@DePais", Trim(txtDePais.Text))
        Cmd.Parameters.AddWithValue("@ADir", Trim(txtADir.Text))
        Cmd.Parameters.AddWithValue("@ACiudad", Trim(txtACiudad.Text))
        Cmd.Parameters.AddWithValue("@AEdo", Trim(txtAEdo.Text))
        Cmd.Parameters.AddWithValue("@APais", Trim(txtAPais.Text))
        ' Val then CDec turns empty text into 0 and "12.5h" into 12.5.
        Cmd.Parameters.AddWithValue("@Horas", CDec(Val(txtHoras.Text)))
        Cmd.Parameters.AddWithValue("@Chofer", Trim(txtChofer.Text))
        Cmd.Parameters.AddWithValue("@TipoTransporte", Trim(CboTipoTransporte.Text))
        Cmd.Parameters.AddWithValue("@Transporte", Trim(txtTransporte.Text))
        Cmd.Parameters.AddWithValue("@Placas", Trim(txtPlacas.Text))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario)
    End Sub

    Private Function Insertar() As Boolean
        On Error GoTo L0
        Insertar = False
        Dim Sql As String = ""
        Sql = Sql & " Insert Into InspeccionMaq (Serie, Folio, Fecha, Id_Maquinaria, Tipo, Movimiento,"
        Sql = Sql & " DeDir, DeCiudad, DeEdo, DePais, ADir, ACiudad, AEdo, APais, Horas, Chofer, TipoTransporte, Transporte, Placas, Id_Usuario, Fum)"
        Sql = Sql & " Values (@Serie, @Folio, @Fecha, @Id_Maquinaria, @Tipo, @Movimiento,"
        Sql = Sql & " @DeDir, @DeCiudad, @DeEdo, @DePais, @ADir, @ACiudad, @AEdo, @APais, @Horas, @Chofer, @TipoTransporte, @Transporte, @Placas, @Id_Usuario, getdate())"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        AgregaParametros(Cmd)
        Cmd.ExecuteNonQuery()

        ' The folio is taken: it is no longer offered to its responsible.
        Cmd = New SqlCommand("Update Folios_InspeccionMAQ Set Usado = 1 Where Id_Empresa = @Id_Empresa And Serie = @Serie And Folio = @Folio", Glb_cnnServer)
        ' The company filter matches the one CargaFoliosLibres uses to list free folios.
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        Cmd.Parameters.AddWithValue("@Serie", Trim(txtSerie.Text))
        Cmd.Parameters.AddWithValue("@Folio", Val(txtFolio.Text))
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        Insertar = True
        Exit Function
L0:
        Insertar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Insertar Check List )")
    End Function

    Private Function Actualizar() As Boolean
        On Error GoTo L0
        Actualizar = False
        Dim Sql As String = ""
        Sql = Sql & " Update InspeccionMaq Set Fecha = @Fecha, Id_Maquinaria = @Id_Maquinaria, Tipo = @Tipo, Movimiento = @Movimiento,"
        Sql = Sql & " DeDir = @DeDir, DeCiudad = @DeCiudad, DeEdo = @DeEdo, DePais = @DePais, ADir = @ADir, ACiudad = @ACiudad, AEdo = @AEdo, APais = @APais,"
        Sql = Sql & " Horas = @Horas, Chofer = @Chofer, TipoTransporte = @TipoTransporte, Transporte = @Transporte, Placas = @Placas,"
        Sql = Sql & " Id_Usuario = @Id_Usuario, Fum = getdate()"
        Sql = Sql & " Where Serie = @Serie And Folio = @Folio"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        AgregaParametros(Cmd)
        ' True only when a row matched Serie and Folio. Zero rows leave the form open after no
        ' message.
        Actualizar = Cmd.ExecuteNonQuery() > 0
        Cmd = Nothing
        Exit Function
L0:
        Actualizar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Actualizar Check List )")
    End Function

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' Serie, folio and machine are checked only for new and modify.
        Select Case Val(txtAccion.Text)
            Case 1, 2
                ' Serie and folio are filled only by choosing a folio in new mode or by loading
                ' the record in modify.
                If Len(Trim(txtSerie.Text)) <= 0 Or Len(Trim(txtFolio.Text)) <= 0 Then
                    MsgBox("Selecciona el Responsable y un Folio de Check List libre", MsgBoxStyle.Information, "Folio Incorrecto")
                    Exit Sub
                End If
                ' Val at or below zero covers an empty or non-numeric machine id.
                If Val(TxtId_Maquinaria.Text) <= 0 Then
                    MsgBox("Indica la Maquinaria del Check List", MsgBoxStyle.Information, "Maquinaria Incorrecta")
                    Exit Sub
                End If
        End Select

        Select Case Val(txtAccion.Text)
            Case 1
                ' The form closes only on success. On failure Insertar has already shown the error
                ' and the user can try again.
                If Insertar() Then
                    MsgBox("El Check List " & Trim(txtSerie.Text) & " " & Trim(txtFolio.Text) & " Ha Sido Registrado Satisfactoriamente", MsgBoxStyle.Information, "Check List")
                    Me.Close()
                End If
            Case 2
                If Actualizar() Then
                    MsgBox("Los Datos del Check List " & Trim(txtSerie.Text) & " " & Trim(txtFolio.Text) & " se Actualizaron Satisfactoriamente", MsgBoxStyle.Information, "Check List")
                    Me.Close()
                End If
            ' View, or any other mode, has nothing to save and just closes.
            Case Else
                Me.Close()
        End Select
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaMaquinaria.Click
        ' With Resume Next, an error in the selector skips to the next line, and focus still
        ' returns to the id box.
        On Error Resume Next
        ' The checklist has no client of its own, so the selector lists every machine.
        frmSelMaquinaria.TxtId_cliente.Text = ""
        frmSelMaquinaria.TxtEstatusTaller.Text = "TODOS"
        frmSelMaquinaria.ShowDialog()
        frmSelMaquinaria.TxtEstatusTaller.Text = ""
        ' The selected id is read after the dialog closes. A value at or below zero leaves the
        ' machine fields as they were.
        If iId_MaquinariaSel > 0 Then TraerMaquinaria(iId_MaquinariaSel)
        TxtId_Maquinaria.Focus()
    End Sub

    Private Sub TxtId_Maquinaria_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Maquinaria.LostFocus
        ' View mode and an empty id are skipped, so leaving a blank box raises no message.
        If Val(txtAccion.Text) = 3 Or Len(Trim(TxtId_Maquinaria.Text)) <= 0 Then Exit Sub
        ' An unknown id clears the text box, but the machine fields keep whatever was last loaded.
        If Not TraerMaquinaria(TxtId_Maquinaria.Text) Then
            MsgBox("La Maquinaria " & Trim(TxtId_Maquinaria.Text) & " No Existe", MsgBoxStyle.Information, "Maquinaria Incorrecta")
            TxtId_Maquinaria.Text = ""
        End If
    End Sub
End Class
