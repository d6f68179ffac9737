' Manages daily machinery inspections on this form. Filter controls drive a query that fills the
' grid, a selected grid row is loaded back into the edit controls, and the edit controls are
' packed into positional string arrays that are passed to the SP_ wrapper functions for insert,
' update and cancel. RellenaGrid and TraerDatos query Glb_cnnServer directly through a
' SqlDataReader. CmdModificar_Click calls TraerDatos, which sets ID_Diaria, and Actualizar later
' sends ID_Diaria back, so an update depends on a record having been loaded first. Most methods
' trap errors with On Error and show Err.Description in a message box instead of raising them to
' callers.
Imports System.Data.SqlClient
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util
Imports System.Drawing.Drawing2D

Partial Public Class FrmInspeccionDiaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after SP_InsertaInspeccionesDiarias has returned and the confirmation has
    ''' been shown. Any error on the way, including one raised inside the wrapper, jumps to lerror
    ''' and returns False.
    ''' </summary>
    Private Function Insertar() As Boolean
        On Error GoTo lerror
        Insertar = False

        ' VB array bounds are inclusive, so this gives 36 slots, 0 to 35. Positions are fixed: 0
        ' to 8 hold contract, machine, date, employee and hour fields; 9 to 31 hold the checklist;
        ' 32 is corrective maintenance, 33 the user, 34 the timestamp and 35 the hours. The
        ' wrapper reads them by position, so the order must not change.
        Dim Campos(35) As String

        Campos(0) = txtContrato.Text
        Campos(1) = TxtIdMaquinaria.Text
        ' The date goes out as text in year/month/day order with a four-digit year, regardless of
        ' the display format of DpFechaRec.
        Campos(2) = Format(DpFechaRec.Value, "yyyy/MM/dd")
        Campos(3) = txtIDEmpleado.Text
        Campos(4) = TxtInicio.Text
        Campos(5) = TxtFin.Text
        Campos(6) = txtExtrasInicio.Text
        Campos(7) = txtExtrasFin.Text
        Campos(8) = txtExtrasTotal.Text
        ' Storing a Boolean into a String element converts it to "True" or "False". Each If/Else
        ' block here yields the same text that Actualizar gets by assigning Checked directly.
        If Me.ChkAceite.Checked = True Then
            Campos(9) = True
        Else
            Campos(9) = False
        End If
        If Me.ChkAnticongelante.Checked = True Then
            Campos(10) = True
        Else
            Campos(10) = False
        End If
        If Me.ChkHidraulico.Checked = True Then
            Campos(11) = True
        Else
            Campos(11) = False
        End If
        If Me.ChkArranque.Checked = True Then
            Campos(12) = True
        Else
            Campos(12) = False
        End If
        If Me.ChkSopleteoFiltro.Checked = True Then
            Campos(13) = True
        Else
            Campos(13) = False
        End If
        If Me.ChkSopleteoRadiador.Checked = True Then
            Campos(14) = True
        Else
            Campos(14) = False
        End If
        If Me.ChkEngrasado.Checked = True Then
            Campos(15) = True
        Else
            Campos(15) = False
        End If
        If Me.ChkMotorFiltro.Checked = True Then
            Campos(16) = True
        Else
            Campos(16) = False
        End If
        If Me.ChkMotorAceite.Checked = True Then
            Campos(17) = True
        Else
            Campos(17) = False
        End If
        If Me.ChkHidraFiltro.Checked = True Then
            Campos(18) = True
        Else
            Campos(18) = False
        End If
        If Me.ChkHidraAceite.Checked = True Then
            Campos(19) = True
        Else
            Campos(19) = False
        End If
        If Me.ChkDiferencialAceite.Checked = True Then
            Campos(20) = True
        Else
            Campos(20) = False
        End If
        If Me.ChkTransmisionFiltro.Checked = True Then
            Campos(21) = True
        Else
            Campos(21) = False
        End If
        If Me.ChkTransmisionAceite.Checked = True Then
            Campos(22) = True
        Else
            Campos(22) = False
        End If
        If Me.ChkACFiltro.Checked = True Then
            Campos(23) = True
        Else
            Campos(23) = False
        End If
        If Me.ChkMandosAceite.Checked = True Then
            Campos(24) = True
        Else
            Campos(24) = False
        End If
        If Me.ChkSistElectrico.Checked = True Then
            Campos(25) = True
        Else
            Campos(25) = False
        End If
        If Me.ChkSistHidraulico.Checked = True Then
            Campos(26) = True
        Else
            Campos(26) = False
        End If
        If Me.ChkPuentes.Checked = True Then
            Campos(27) = True
        Else
            Campos(27) = False
        End If
        If Me.ChkFrenos.Checked = True Then
            Campos(28) = True
        Else
            Campos(28) = False
        End If
        If Me.ChkMotor.Checked = True Then
            Campos(29) = True
        Else
            Campos(29) = False
        End If
        If Me.ChkCarroceria.Checked = True Then
            Campos(30) = True
        Else
            Campos(30) = False
        End If
        If Me.ChkMandosDir.Checked = True Then
            Campos(31) = True
        Else
            Campos(31) = False
        End If

        Campos(32) = txtMttoCorrectivo.Text
        ' The recorded user comes from the global Glb_Id_Usuario, not from any control on this
        ' form.
        Campos(33) = Glb_Id_Usuario
        ' The modification stamp uses the local clock in 24-hour form, down to seconds.
        Campos(34) = Format(Now, "yyyy/MM/dd HH:mm:ss")
        Campos(35) = Me.txtHoras.Text

        Dim Regresa(35) As String

        ' The returned array replaces the one declared above. Only its first element is used,
        ' echoed in the confirmation message.
        Regresa = SP_InsertaInspeccionesDiarias(Campos)

        MsgBox("La inspeccion diaria" & " de " & Trim(Regresa(0)) & "   " & "Ha Sido Generada Satisfactoriamente ", MsgBoxStyle.Information, "inspeccion diaria")

        ' The cursor is reset only on the success path. The lerror branch leaves it as it was.
        Me.Cursor = Cursors.Default
        Insertar = True
        Exit Function

lerror:
        Insertar = False
        MsgBox(Err.Description, , "Error ( SP_InsertaInspeccionesDiarias )")
    End Function
    ''' <summary>
    ''' Uses the same layout as Insertar for indices 0 to 34. Index 35 now carries ID_Diaria and the
    ''' hours move to 36, so this array has 37 slots. SP_ModificarInspeccionesDiarias must read this
    ''' shifted layout.
    ''' </summary>
    Private Function Actualizar() As Boolean
        On Error GoTo lerror
        Actualizar = False
        Dim Campos(36) As String
        Dim Regresa(36) As String

        Campos(0) = txtContrato.Text
        Campos(1) = TxtIdMaquinaria.Text
        Campos(2) = Format(DpFechaRec.Value, "yyyy/MM/dd")
        Campos(3) = txtIDEmpleado.Text
        Campos(4) = TxtInicio.Text
        Campos(5) = TxtFin.Text
        Campos(6) = txtExtrasInicio.Text
        Campos(7) = txtExtrasFin.Text
        Campos(8) = txtExtrasTotal.Text
        ' Checked is converted straight to "True" or "False" text when stored in the String array.
        Campos(9) = Me.ChkAceite.Checked
        Campos(10) = Me.ChkAnticongelante.Checked
        Campos(11) = Me.ChkHidraulico.Checked
        Campos(12) = Me.ChkArranque.Checked
        Campos(13) = Me.ChkSopleteoFiltro.Checked
        Campos(14) = Me.ChkSopleteoRadiador.Checked
        Campos(15) = Me.ChkEngrasado.Checked
        Campos(16) = Me.ChkMotorFiltro.Checked
        Campos(17) = Me.ChkMotorAceite.Checked
        Campos(18) = Me.ChkHidraFiltro.Checked
        Campos(19) = Me.ChkHidraAceite.Checked
        Campos(20) = Me.ChkDiferencialAceite.Checked
        Campos(21) = Me.ChkTransmisionFiltro.Checked
        Campos(22) = Me.ChkTransmisionAceite.Checked
        Campos(23) = Me.ChkACFiltro.Checked
        Campos(24) = Me.ChkMandosAceite.Checked
        Campos(25) = Me.ChkSistElectrico.Checked
        Campos(26) = Me.ChkSistHidraulico.Checked
        Campos(27) = Me.ChkPuentes.Checked
        Campos(28) = Me.ChkFrenos.Checked
        Campos(29) = Me.ChkMotor.Checked
        Campos(30) = Me.ChkCarroceria.Checked
        Campos(31) = Me.ChkMandosDir.Checked
        Campos(32) = txtMttoCorrectivo.Text
        Campos(33) = Glb_Id_Usuario
        Campos(34) = Format(Now, "yyyy/MM/dd HH:mm:ss")
        ' ID_Diaria selects which record is changed. It is set only in TraerDatos, from the id of
        ' the grid row chosen in CmdModificar_Click.
        Campos(35) = ID_Diaria
        Campos(36) = txtHoras.Text

        Regresa = SP_ModificarInspeccionesDiarias(Campos)

        MsgBox("La inspeccion diaria" & " de " & Trim(Regresa(0)) & "   " & "Ha Sido actualizada Satisfactoriamente ", MsgBoxStyle.Information, "inspeccion diaria")
        Me.Cursor = Cursors.Default
        Actualizar = True
        Exit Function

lerror:
        Actualizar = False
        MsgBox(Err.Description, , "Error ( SP_ModificarInspeccionesDiarias )")
    End Function
    ''' <summary>
    ''' Wraps the id in a one-element string array, since the wrapper takes an array like the
    ''' others. The first element of the returned array is shown in the message. Returns False on
    ''' any error.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        On Error GoTo lerror
        Eliminar = False

        Dim Inspec(0) As String

        Dim iRowsaf(0) As String
        ' The Integer Id is implicitly converted to its decimal text, so 7 becomes "7".
        Inspec(0) = Id
        iRowsaf = SP_CancelarInspeccionesDiarias(Inspec)


        MsgBox("La inspeccion diaria" & " de " & Trim(iRowsaf(0)) & "   " & "Ha Sido actualizada Satisfactoriamente ", MsgBoxStyle.Information, "inspeccion diaria")

        Me.Cursor = Cursors.Default
        Eliminar = True
        Exit Function

lerror:
        Eliminar = False
        MsgBox(Err.Description, , "Error ( SP_ModificarInspeccionesDiarias )")
    End Function

    ''' <summary>
    ''' iChange is held at 0 while the filter combo is being populated and set to 1 only at the end.
    ''' </summary>
    Private Sub FrmInspeccionDiaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0

        FormateaGrid()
        ' Tabla is never bound. Only its column captions are read below to set DisplayMember and
        ' ValueMember. These match Tabla1's column names because both tables are built with
        ' identical columns.
        Dim Tabla As New DataTable("Temp")
        Tabla.Columns.Add("Id", GetType(Integer))
        Tabla.Columns.Add("Clasificaicon", GetType(String))

        Tabla.Rows.Add(1, "NUEVA")
        Tabla.Rows.Add(2, "USADA")

        Dim Tabla1 As New DataTable("Temp")
        Tabla1.Columns.Add("Id", GetType(Integer))
        Tabla1.Columns.Add("Clasificaicon", GetType(String))

        ' The filter list adds id 0, "TODAS", ahead of the two real classifications so the filter
        ' can start unrestricted.
        Tabla1.Rows.Add(0, "TODAS")
        Tabla1.Rows.Add(1, "NUEVA")
        Tabla1.Rows.Add(2, "USADA")

        Me.CboClasificacionFiltro.DataSource = Tabla1

        Me.CboClasificacionFiltro.DisplayMember = Tabla.Columns(1).Caption.ToString()
        Me.CboClasificacionFiltro.ValueMember = Tabla.Columns(0).Caption.ToString().Trim()

        ' Selecting value 0 picks the TODAS row; setting Text repeats the same choice by display
        ' text.
        Me.CboClasificacionFiltro.SelectedValue = 0
        Me.CboClasificacionFiltro.Text = "TODAS"

        iChange = 1

    End Sub
    Private Sub FrmInspeccionDiaria_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        On Error Resume Next
        ' Heights cascade: the tab takes the form height minus the options frame and a 40-pixel
        ' margin, and the grid takes the tab height minus the query frame and another 40. For
        ' example, a 600 form with a 100 frame gives a 460 tab, and with a 120 query frame a 300
        ' grid. On Error Resume Next discards any failure during these assignments.
        Me.SSTab.Height = Me.Height - Me.FrameOpciones.Height - 40
        Me.Grid.Height = SSTab.Height - Me.FrameConsultas.Height - 40

    End Sub
    ''' <summary>
    ''' Builds the listing query from the filter boxes, runs it on the shared connection and reloads
    ''' the grid with one row per inspection. The title bar shows the row count.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo lerror
        Dim Sqlstring As String
        Sqlstring = ""
        Sqlstring = Sqlstring & " SELECT  "
        Sqlstring = Sqlstring & " S.id,  "
        Sqlstring = Sqlstring & " S.Contrato, "
        Sqlstring = Sqlstring & " C.Nombre, "
        Sqlstring = Sqlstring & " S.Id_Maquinaria, "
        Sqlstring = Sqlstring & " MR.Marca, "
        Sqlstring = Sqlstring & " MM.modelo, "
        Sqlstring = Sqlstring & " TM.TipoMaquinaria, "
        Sqlstring = Sqlstring & " NM.nombre as empleado, "
        Sqlstring = Sqlstring & " S.Fecha, "
        Sqlstring = Sqlstring & " S.Id_Usuario, "
        Sqlstring = Sqlstring & " S.Fum "
        Sqlstring = Sqlstring & " FROM servicioscontratoinspeccion S "
        Sqlstring = Sqlstring & " inner join maquinaria M on S.Id_Maquinaria = M.Id_Maquinaria "
        Sqlstring = Sqlstring & " inner join clientes C on M.Id_cliente = C.Id_cliente "
        Sqlstring = Sqlstring & " inner join marcas MR on M.Id_Marca = MR.Id_Marca "
        Sqlstring = Sqlstring & " inner join modelomaquinaria MM on M.Id_modelo = MM.Id_modelo "
        Sqlstring = Sqlstring & " inner join tipomaquinaria TM on MM.Id_TipoMaquinaria = TM.Id_TipoMaquinaria "
        Sqlstring = Sqlstring & " inner join Nom_Empleados  NM on S.Id_Empleado = NM.Id_Empleado "
        ' This condition is always present and excludes blank contracts. It also lets every
        ' optional filter below start with "and".
        Sqlstring = Sqlstring & " where S.Contrato <> '' "

        ' Each clause and its parameter are added under the same test, so every @ name in the SQL
        ' has a value. The test uses the untrimmed text while the value is trimmed: a box holding
        ' only spaces still adds the clause, with the pattern "%%", which matches any non-null
        ' contract.
        If TxtContratoFiltro.Text <> "" Then
            Sqlstring = Sqlstring & " and S.Contrato like @Contrato "
        End If
        If txtClienteFiltro.Text <> "" Then
            Sqlstring = Sqlstring & " and C.Nombre like @Nombre "
        End If
        ' Unlike contract and client, the model filter is an exact match with no wildcards.
        If CboModeloFiltro.Text <> "" Then
            Sqlstring = Sqlstring & " and MM.modelo = @Modelo"
        End If

        Dim Sqlcmd As New SqlCommand(Sqlstring, Glb_cnnServer)
        If TxtContratoFiltro.Text <> "" Then
            Sqlcmd.Parameters.AddWithValue("@Contrato", "%" & Trim(TxtContratoFiltro.Text) & "%")
        End If
        If txtClienteFiltro.Text <> "" Then
            Sqlcmd.Parameters.AddWithValue("@Nombre", "%" & Trim(txtClienteFiltro.Text) & "%")
        End If
        If CboModeloFiltro.Text <> "" Then
            Sqlcmd.Parameters.AddWithValue("@Modelo", Me.CboModeloFiltro.Text)
        End If
        Dim Registros As SqlDataReader
        Registros = Sqlcmd.ExecuteReader
        Dim i As Integer = 0


        Me.Cursor = Cursors.WaitCursor
        ' Rows.Add below passes values by position. The grid columns must therefore be in this
        ' order: id, contract, client, machine, brand, model, type, employee, date, modification
        ' stamp, user. Note that Fum is added before Id_Usuario, the reverse of the SELECT order.
        Me.Grid.Rows.Clear()

        If Registros.HasRows Then
            While Registros.Read
                Me.Grid.Rows.Add(Convert.ToInt32(Registros("id")),
                                 Trim(Registros("Contrato")),
                                Trim(Registros("Nombre")),
                                Trim(Registros("Id_Maquinaria")),
                                Trim(Registros("Marca")),
                                Trim(Registros("Modelo")),
                                Trim(Registros("TipoMaquinaria")),
                                Trim(Registros("empleado")),
                                Format(Registros("Fecha"), "dd/MM/yyyy HH:mm:ss"),
                                Format(Registros("fum"), "dd/MM/yyyy HH:mm:ss"),
                                Trim(Registros("Id_Usuario"))
                                 )
                ' i counts rows read and feeds the record count in the form title.
                i = i + 1
            End While
        End If

        ' Highlights only the last row added, and only when at least one row exists.
        If Grid.Rows.Count > 0 Then Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        Me.Text = My.Application.Info.ProductName & " (" & i & ") Registros Encontrados "
        Me.Cursor = Cursors.Default
        Registros.Close()
        Registros = Nothing
        Sqlcmd = Nothing
        Exit Sub

lerror:
        ' The reader is closed if it was opened, so a failure does not leave it open on the shared
        ' connection.
        If Registros IsNot Nothing Then Registros.Close()
        Registros = Nothing
        Sqlcmd = Nothing
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        ' Accion 1 marks the new-record mode; CmdModificar_Click sets 2 for editing.
        Accion = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()
        Call ActivaControles()
        Call Reset()
        Me.SSTab.SelectedTab = TabDatos
    End Sub

    Private Sub TxtId_Cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        On Error Resume Next

        ' A client id made only of spaces is cleared to an empty string.
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            TxtId_Cliente.Text = ""
            Exit Sub
        End If

    End Sub
    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next
        ' frmSelCliente is shown modally and leaves its choice in Glb_IdCliente, which is read
        ' only after the dialog closes. TraeCliente then fills the client name. With Resume Next,
        ' a failed lookup leaves the fields partly updated without any message.
        frmSelCliente.ShowDialog()
        Me.TxtId_Cliente.Text = Glb_IdCliente
        Me.TxtNomCliente.Text = TraeCliente(Trim(Me.TxtId_Cliente.Text))
        Me.TxtId_Cliente.Focus()
    End Sub
    ''' <summary>
    ''' The argument is matched against the inspection id column, as taken from grid column 0, not
    ''' against a machine id. It returns True if a row is found, after copying every field into the
    ''' controls and setting ID_Diaria. There is no error handler, so exceptions reach the caller.
    ''' </summary>
    Private Function TraerDatos(ByVal IdMaquinaria As Integer) As Boolean
        Dim SqlString As String
        SqlString = ""
        SqlString = SqlString & " Select SC.*, C.Id_Cliente, C.nombre as cliente, MA.Marca, MO.Modelo, NE.Nombre as Empleado from ServiciosContratoInspeccion SC "
        SqlString = SqlString & " INNER JOIN Maquinaria M on SC.id_maquinaria = M.Id_Maquinaria "
        SqlString = SqlString & " INNER JOIN Clientes C on M.Id_Cliente = C.Id_cliente "
        SqlString = SqlString & " INNER JOIN Marcas MA on M.Id_marca = MA.ID_marca "
        SqlString = SqlString & " INNER JOIN ModeloMaquinaria MO on M.id_modelo = MO.Id_modelo "
        SqlString = SqlString & " INNER JOIN Nom_Empleados NE on SC.id_empleado = NE.id_empleado "
        ' The id is concatenated into the SQL text as a quoted literal rather than passed as a
        ' parameter.
        SqlString = SqlString & " Where id = '" & IdMaquinaria & "'"

        Dim Sqlcmd As New SqlCommand(SqlString, Glb_cnnServer)
        Dim Registros As SqlDataReader
        Registros = Sqlcmd.ExecuteReader
        Dim i As Integer = 0
        If Registros.HasRows Then
            Do While Registros.Read
                ID_Diaria = IdMaquinaria
                txtContrato.Text = Trim(Registros("Contrato"))
                TxtIdMaquinaria.Text = Trim(Registros("Id_Maquinaria"))
                ' The internal code box is filled with the same machine id as TxtIdMaquinaria.
                txtCodint.Text = Trim(Registros("Id_Maquinaria"))
                ' Fecha is formatted to day/month/year text and implicitly converted back to a
                ' Date on assignment, so any time of day is dropped.
                DpFechaRec.Value = Format(Registros("Fecha"), "dd/MM/yyyy")
                TxtId_Cliente.Text = Trim(Registros("Id_Cliente"))
                TxtNomCliente.Text = Trim(Registros("Cliente"))
                txtIDEmpleado.Text = Trim(Registros("Id_Empleado"))
                txtEmpleado.Text = Trim(Registros("Empleado"))
                TxtModelo.Text = Trim(Registros("Modelo"))
                txtMarca.Text = Trim(Registros("Marca"))
                ' Convert.ToString turns a NULL in the hour columns into an empty string. The Trim
                ' calls used on the other columns do not have that behaviour.
                TxtInicio.Text = Convert.ToString(Registros("HoraEnrada"))
                TxtFin.Text = Convert.ToString(Registros("HoraSalida"))
                txtExtrasInicio.Text = Trim(Registros("HorasExtraInicio"))
                txtExtrasFin.Text = Trim(Registros("HorasExtraFin"))
                txtExtrasTotal.Text = Trim(Registros("TotalHorasExtra"))
                txtHoras.Text = Trim(Registros("Horas"))

                ' Each bit column is assigned straight to Checked through implicit conversion, so
                ' a NULL in any of them raises a conversion error.
                ChkAceite.Checked = Registros("NivelesAceite")
                ChkAnticongelante.Checked = Registros("Anticongelante")
                ChkHidraulico.Checked = Registros("SistemaHidraulico")
                ChkArranque.Checked = Registros("ArranqueMotor")
                ChkSopleteoFiltro.Checked = Registros("SopleteoFiltrosAire")
                ChkSopleteoRadiador.Checked = Registros("SopleteoRadiador")
                ChkEngrasado.Checked = Registros("Engrasado")
                ChkMotorFiltro.Checked = Registros("Motor_Filtro")
                ChkMotorAceite.Checked = Registros("Motor_Aceite")
                ChkHidraFiltro.Checked = Registros("Hidraulico_Filtro")
                ChkHidraAceite.Checked = Registros("Hidraulico_Aceite")
                ChkDiferencialAceite.Checked = Registros("Diferencial_Aceite")
                ChkTransmisionFiltro.Checked = Registros("Transmision_Filtro")
                ChkTransmisionAceite.Checked = Registros("Transmision_Aceite")
                ChkACFiltro.Checked = Registros("AC_Filtro")
                ChkMandosAceite.Checked = Registros("Mandos_Aceite")
                ChkSistElectrico.Checked = Registros("SistElectrico")
                ChkSistHidraulico.Checked = Registros("SistHidraulico")
                ChkPuentes.Checked = Registros("PuentesTransmision")
                ChkFrenos.Checked = Registros("Frenos")
                ChkMotor.Checked = Registros("Motor")
                ChkCarroceria.Checked = Registros("Carroceria")
                ChkMandosDir.Checked = Registros("MandosDireccion")
                txtMttoCorrectivo.Text = Trim(Registros("MtoCorrectivo"))

                i = i + 1
            Loop
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        Registros.Close()
        Sqlcmd = Nothing
        Registros = Nothing
    End Function

    ''' <summary>
    ''' Reads the highest id in MaquinariaEnVenta and adds one, so a maximum of 41 gives 42. On an
    ''' empty table COALESCE returns 0, which gives 1. The result stays in the local Id.
    ''' </summary>
    Private Sub TraeID()
        Dim Sqlstring As String
        Dim Sqlcmd As SqlCommand
        Dim Registros As SqlDataReader

        Dim Id As Integer

        Sqlstring = ""
        Sqlstring = Sqlstring & " SELECT coalesce( MAX(id_MaquinariaEnVta),0) FROM MaquinariaEnVenta "

        Sqlcmd = New SqlCommand(Sqlstring, Glb_cnnServer)
        Registros = Sqlcmd.ExecuteReader
        If Registros.HasRows Then
            Do While Registros.Read
                Id = Registros.Item(0)
            Loop
        End If
        Registros.Close()
        Registros = Nothing
        Sqlcmd = Nothing

        Id = Id + 1
    End Sub
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        ' An empty grid is rejected before CurrentCell is read.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Accion = 2
        ' The id is read from column 0 of the current cell's row as text. It is implicitly
        ' converted to Integer when passed to TraerDatos.
        iID = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        ' The edit controls are enabled only when the record still exists. Otherwise the user is
        ' asked to refresh, since the grid may be out of date.
        If TraerDatos(iID) Then
            Call ActivaControles()
            Me.SSTab.SelectedTab = TabDatos
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "( Modificar Inspección Diaria )"
        Else
            MsgBox("Registro no localizado, Refresca los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If
    End Sub

    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()

        Me.txtId_ClienteFiltro.Text = Glb_IdCliente

        ' The client name gets a leading space, but RellenaGrid trims this box before wrapping it
        ' in %, so " ACME" still searches for "%ACME%".
        Me.txtClienteFiltro.Text = " " & TraeCliente(Trim(Me.txtId_ClienteFiltro.Text))
        Me.txtId_ClienteFiltro.Text = Glb_IdCliente
        Me.CmdRefrescar.Focus()
    End Sub


End Class
