Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Machinery catalogs and machinery movements and rentals, driven through the screens as a user
''' does.
''' </summary>
Public Class MaquinariaTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so this clearing of the shared
    ''' Dialogos queue runs before each test.
    ''' </summary>
    Public Sub New()
        ' A dialog action left by an earlier test must not answer this test's dialogs.
        Dialogos.Clear()
    End Sub

#Region "Ayudas"
    ''' <summary>A control of the form, also a private one (the designer declares many Private).</summary>
    Private Shared Function P(ByVal forma As Object, ByVal nombre As String) As Object
        ' Private and public instance members are searched, one class at a time.
        Const Banderas = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim tipo = forma.GetType
        Do While tipo IsNot Nothing
            ' Visual Basic exposes a control declared WithEvents as a property backed by a field
            ' with the same name and a leading underscore. The property is tried first and the "_"
            ' field second. DeclaredOnly limits each search to one class, which is why the loop
            ' climbs through BaseType.
            Dim propiedad = tipo.GetProperty(nombre, Banderas Or BindingFlags.DeclaredOnly)
            If propiedad IsNot Nothing Then Return propiedad.GetValue(forma, Nothing)
            Dim campo = tipo.GetField("_" & nombre, Banderas Or BindingFlags.DeclaredOnly)
            If campo IsNot Nothing Then Return campo.GetValue(forma)
            tipo = tipo.BaseType
        Loop
        ' This is reached only when no class in the chain declares the property or the "_" field.
        ' A plain field without the underscore is never found.
        Throw New MissingMemberException(forma.GetType.Name, nombre)
    End Function

    ''' <summary>Raises a control's own event (OnLostFocus, OnDoubleClick, OnCellContentClick...).</summary>
    Friend Shared Sub Dispara(ByVal control As Object, ByVal metodo As String, ByVal args As EventArgs)
        ' GetMethod by name alone throws when the name is overloaded, and returns Nothing when the
        ' name is absent, which makes Invoke fail. The single argument must match the method's
        ' parameter type.
        control.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(control, {args})
    End Sub

    ''' <summary>The supervisor dialog answered with a user and password.</summary>
    Private Shared Function Aprueba(ByVal usuario As String, ByVal password As String) As Action(Of Form)
        ' The returned action is queued before the click that shows frmSupervisor. It fills user
        ' and password and presses Aceptar, so the form under test receives an approval.
        Return Sub(f)
                   Dim s = DirectCast(f, dalneZa.frmSupervisor)
                   s.txtUsuario.Text = usuario
                   s.txtPassword.Text = password
                   P(s, "cmdAceptar").PerformClick()
               End Sub
    End Function

    ''' <summary>Makes the row whose column holds the value the grid's current row.</summary>
    Private Shared Sub Selecciona(ByVal grid As DataGridView, ByVal columna As String, ByVal valor As String)
        For Each r As DataGridViewRow In grid.Rows
            ' Convert.ToString turns Nothing and DBNull into "", and the cell is trimmed before
            ' comparing, so padded database values still match.
            If Convert.ToString(r.Cells(columna).Value).Trim = valor Then
                ' Setting CurrentCell also makes its row the grid's CurrentRow, which the form's
                ' buttons and the tests' cell clicks then act on.
                grid.CurrentCell = r.Cells(columna)
                Return
            End If
        Next
        ' A missing value throws and names the value, instead of leaving the previous row selected
        ' for the next click.
        Throw New Exception("No está en la lista: " & valor)
    End Sub

    Private Shared Function Hay(ByVal grid As DataGridView, ByVal columna As String, ByVal valor As String) As Boolean
        ' This uses the same trimmed comparison as Selecciona but only tells whether such a row
        ' exists.
        Return grid.Rows.Cast(Of DataGridViewRow).Any(Function(r) Convert.ToString(r.Cells(columna).Value).Trim = valor)
    End Function

    Private Shared Sub Cierra(ByVal f As Form)
        EnPantalla(Sub()
                       ' The close runs through EnPantalla. A form that is already disposed is
                       ' skipped.
                       If Not f.IsDisposed Then f.Close()
                   End Sub)
    End Sub

    Private Shared Function Imagen() As Bitmap
        ' A small solid red bitmap gives picture boxes a non-null image, so the forms have image
        ' data to store and the tests can check it.
        Dim b As New Bitmap(8, 8)
        Using g = Graphics.FromImage(b)
            g.Clear(Color.Red)
        End Using
        Return b
    End Function

    ''' <summary>A client of the tests' own (6-character id).</summary>
    Private Shared Function NuevoCliente() As String
        ' The first three characters of the unique key are dropped to form the id.
        Dim id = Unico("").Substring(3)
        ' The client gets status NORMAL. The returned id is what tests type into the client
        ' fields.
        Consulta("Insert Into Clientes (Id_Cliente, Nombre, Estatus) Values (@p0, @p1, 'NORMAL')", id, "CLIENTE PRUEBA " & id)
        Return id
    End Function

    ''' <summary>A type, a brand and a model of the tests' own, with their warehouse codes.</summary>
    Private Shared Function NuevoModelo(ByRef idTipo As Integer, ByRef idMarca As Integer) As Integer
        Dim clave = Unico("M")
        ' The type gets iva 16, which the machinery form later shows for this type. The prefix is
        ' fixed.
        Consulta("Insert Into TipoMaquinaria (TipoMaquinaria, PreFijo, iva, Fum, Id_usuario) Values (@p0, 'PRU', 16, GETDATE(), 1)", "TIPO " & clave)
        ' Max over the rows with this unique name reads back the id the database generated. The
        ' brand and model ids are read back the same way.
        idTipo = CInt(Valor("Select Max(Id_TipoMaquinaria) From TipoMaquinaria Where TipoMaquinaria = @p0", "TIPO " & clave))
        Consulta("Insert Into Marcas (Marca) Values (@p0)", "MARCA " & clave)
        idMarca = CInt(Valor("Select Max(Id_Marca) From Marcas Where Marca = @p0", "MARCA " & clave))
        ' The model gets new-unit codes 01/0101/010101 and used-unit codes 01/0102/010201. The
        ' own-unit test expects its article in depto 0102, family 010201, which is the used set.
        Consulta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Estatus, Fum, Id_usuario, MNuevaDivision, MNuevaDepto, MNuevaFamilia, MUsadaDivision, MUsadaDepto, MUsadaFamilia)" &
                 " Values (@p0, @p1, @p2, '1', GETDATE(), 1, '01', '0101', '010101', '01', '0102', '010201')", idTipo, idMarca, "MOD " & clave)
        Return CInt(Valor("Select Max(Id_Modelo) From ModeloMaquinaria Where Modelo = @p0", "MOD " & clave))
    End Function

    ''' <summary>A machine of the tests' own; Es_Propia for an own unit.</summary>
    Private Shared Function NuevaMaquinaria(ByVal cliente As String, ByVal propia As Boolean, ByRef serie As String) As Integer
        Dim idTipo, idMarca As Integer
        Dim idModelo = NuevoModelo(idTipo, idMarca)
        ' The serial is returned through ByRef so callers can filter the lists by it.
        serie = Unico("S")
        ' The motor and transmission serials are fixed so the view and modify tests can compare
        ' them. Es_Propia is 1 for an own unit and 0 otherwise, and Clasificacion is 1.
        Consulta("Insert Into Maquinaria (Id_Cliente, Serie, SerieMotor, SerieTransmision, Id_Marca, Id_Modelo, Comentarios, Es_Propia, Clasificacion, FechaAlta, Fum, Id_Usuario)" &
                 " Values (@p0, @p1, 'MOT2088', 'TRA5511', @p2, @p3, '', @p4, 1, GETDATE(), GETDATE(), 1)", cliente, serie, idMarca, idModelo, If(propia, 1, 0))
        ' The serial is new for each call, so this returns the row just inserted.
        Return CInt(Valor("Select Id_Maquinaria From Maquinaria Where Serie = @p0", serie))
    End Function

    ''' <summary>A checklist of the machine not yet tied to a movement; gives its serie.</summary>
    Private Shared Function NuevoCheckList(ByVal idMaquinaria As Integer, ByRef folio As Integer) As String
        ' Substring(0, 10) throws when the key is shorter than ten characters.
        Dim serie = Unico("C").Substring(0, 10)
        ' The folio is always 7; only the serie keeps checklists from different tests apart.
        folio = 7
        ' The folio row needs an existing employee. With no employees, Min returns NULL and the
        ' conversion throws.
        Dim empleado = CInt(Valor("Select Min(Id_Empleado) From Nom_Empleados"))
        Consulta("Insert Into Folios_InspeccionMAQ (Id_Empresa, Id_Empleado, Serie, Folio, Id_Usuario, Fum) Values ('01', @p2, @p0, @p1, 'ADMIN', GETDATE())", serie, folio, empleado)
        ' An empty Movimiento leaves the checklist untied. The destination 'RANCHO 5' is what the
        ' movement screen is expected to show once this checklist is picked.
        Consulta("Insert Into InspeccionMaq (Serie, Folio, Id_Maquinaria, Movimiento, Fecha, Horas, DeDir, DeCiudad, DeEdo, DePais, ADir, ACiudad, AEdo, APais, Chofer, TipoTransporte, Transporte, Placas, Id_Usuario, Fum)" &
                 " Values (@p0, @p1, @p2, '', GETDATE(), 120, 'PATIO 1', 'CULIACAN', 'SINALOA', 'MEXICO', 'RANCHO 5', 'NAVOLATO', 'SINALOA', 'MEXICO', 'JUAN', 'PROPIO', 'GONDOLA', 'ABC123', 'ADMIN', GETDATE())",
                 serie, folio, idMaquinaria)
        Return serie
    End Function

    ''' <summary>The supervisor dialog cancelled: no approval.</summary>
    Private Shared Sub Rechaza(ByVal f As Form)
        ' This is passed with AddressOf as an Action(Of Form) and cancels the supervisor dialog.
        P(f, "cmdCancelar").PerformClick()
    End Sub

#End Region

#Region "Tipos de maquinaria"
    <Fact>
    Public Sub TipoMaquinaria_AltaConsultaModificaYEliminaConSupervisor()
        Dim nombre = Unico("TIPO ")
        ' The form is opened through EnPantalla. The same instance serves every later step until
        ' Finally closes it.
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmTipoMaquinaria)("FrmTipoMaquinaria"))
        Try
            EnPantalla(Sub()
                           P(f, "cmdNuevo").PerformClick()
                           f.TxtTipoMaquinaria.Text = nombre
                           f.txtPrefijo.Text = "TPR"
                           f.txtIVA.Text = "8"
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            ' Reads back the id of the type just saved, by its unique name and the rate 8 that was
            ' typed.
            Dim id = CInt(Valor("Select Id_TipoMaquinaria From TipoMaquinaria Where TipoMaquinaria = @p0 And iva = 8", nombre))

            ' list and filter
            EnPantalla(Sub()
                           f.TxtFiltro.Text = nombre
                           P(f, "CmdRefrescar").PerformClick()
                       End Sub)
            ' Column 0 of the grid holds the type id, so the filtered list must contain it.
            Assert.True(EnPantalla(Function() Hay(f.Grid, f.Grid.Columns(0).Name, CStr(id))))

            ' view
            EnPantalla(Sub()
                           Selecciona(f.Grid, f.Grid.Columns(0).Name, CStr(id))
                           P(f, "CmdConsultar").PerformClick()
                       End Sub)
            Assert.Equal(nombre, EnPantalla(Function() f.TxtTipoMaquinaria.Text))
            Assert.Equal("TPR", EnPantalla(Function() f.txtPrefijo.Text))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())

            ' modify: a rate the database refuses gives its error, then a whole rate is saved
            EnPantalla(Sub()
                           Selecciona(f.Grid, f.Grid.Columns(0).Name, CStr(id))
                           P(f, "CmdModificar").PerformClick()
                           f.TxtTipoMaquinaria.Text = nombre & "X"
                           ' "9," is typed as a rate the database refuses, and no success message
                           ' may appear. The next Aceptar with "8" then saves, which shows the
                           ' form is still in modify mode after the error.
                           f.txtIVA.Text = "9,"
                           Mensajes.Clear()
                           P(f, "CmdAceptar").PerformClick()
                           Assert.DoesNotContain(Mensajes, Function(m) m.Contains("Se Modifico Correctamente"))
                           f.txtIVA.Text = "8"
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            ' Only the second Aceptar could have saved the name with the trailing X.
            Assert.Equal(nombre & "X", CStr(Valor("Select TipoMaquinaria From TipoMaquinaria Where Id_TipoMaquinaria = @p0", id)))

            ' delete with the supervisor's approval
            EnPantalla(Sub()
                           f.TxtFiltro.Text = nombre
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, f.Grid.Columns(0).Name, CStr(id))
                           P(f, "CmdEliminar").PerformClick()
                           ' The approval is queued after Eliminar and before Aceptar, because for
                           ' types the supervisor dialog comes up on Aceptar.
                           Dialogos.Enqueue(Aprueba("SUPERVISOR", "super"))
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            ' A deleted type is gone from the table. Models, by contrast, only change Estatus.
            Assert.Equal(0, CInt(Valor("Select Count(*) From TipoMaquinaria Where Id_TipoMaquinaria = @p0", id)))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub TipoMaquinaria_SinNombreDaSuMensajeYNoSeGuarda()
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmTipoMaquinaria)("FrmTipoMaquinaria"))
        Try
            ' Counting before and after shows the refused save added no row.
            Dim antes = CInt(Valor("Select Count(*) From TipoMaquinaria"))
            EnPantalla(Sub()
                           Mensajes.Clear()
                           P(f, "cmdNuevo").PerformClick()
                           f.TxtTipoMaquinaria.Text = ""
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Assert.Contains(Mensajes, Function(m) m.Contains("El Tipo de Maquinaria Es Obligatorio"))
            Assert.Equal(antes, CInt(Valor("Select Count(*) From TipoMaquinaria")))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub TipoMaquinaria_SinAprobacionDelSupervisorNoSeElimina()
        Dim idTipo, idMarca As Integer
        ' NuevoModelo gives a type with a known id to select in the unfiltered list.
        NuevoModelo(idTipo, idMarca)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmTipoMaquinaria)("FrmTipoMaquinaria"))
        Try
            EnPantalla(Sub()
                           Mensajes.Clear()
                           f.TxtFiltro.Text = ""
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, f.Grid.Columns(0).Name, CStr(idTipo))
                           P(f, "CmdEliminar").PerformClick()
                           ' Rechaza answers the supervisor dialog that Aceptar brings up with a
                           ' cancel.
                           Dialogos.Enqueue(AddressOf Rechaza)
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Assert.Contains(Mensajes, Function(m) m.Contains("No Tienes Permiso de Eliminar El Tipo de Maquinaria"))
            ' The type is still there after the refused deletion.
            Assert.Equal(1, CInt(Valor("Select Count(*) From TipoMaquinaria Where Id_TipoMaquinaria = @p0", idTipo)))
        Finally
            Cierra(f)
        End Try
    End Sub
#End Region

#Region "Modelos"
    <Fact>
    Public Sub Modelos_AltaConCodigosDelArbolConsultaModificaYEliminaConSupervisor()
        Dim idTipo, idMarca As Integer
        NuevoModelo(idTipo, idMarca)
        Dim modelo = Unico("MODELO ")
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmModelos)("FrmModelos"))
        Try
            EnPantalla(Sub()
                           P(f, "cmdNuevo").PerformClick()
                           ' SelectedValue picks the type and the brand by their ids.
                           f.Cbo_TipoMaquinaria.SelectedValue = idTipo
                           f.CboMarca.SelectedValue = idMarca
                           f.TxtModelo.Text = modelo
                           ' new-unit codes from the warehouse tree
                           f.btnMnueva.PerformClick()
                           ' Nodes(key) looks a child up by its Name, so this walks root →
                           ' division 01 → depto 0101 → family 010102. The btnMnueva click just
                           ' before makes the double-click fill the new-unit codes.
                           f.TView_1.SelectedNode = f.TView_1.Nodes(0).Nodes("01").Nodes("0101").Nodes("010102")
                           ' OnDoubleClick is raised directly because the test has no mouse.
                           Dispara(f.TView_1, "OnDoubleClick", EventArgs.Empty)
                           ' used-unit codes
                           f.btnMusada.PerformClick()
                           ' After btnMusada, the same double-click fills the used-unit codes,
                           ' here family 010202 under depto 0102.
                           f.TView_1.SelectedNode = f.TView_1.Nodes(0).Nodes("01").Nodes("0102").Nodes("010202")
                           Dispara(f.TView_1, "OnDoubleClick", EventArgs.Empty)
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Dim r = Consulta("Select Id_Modelo, MNuevaDivision, MNuevaDepto, MNuevaFamilia, MUsadaFamilia, Estatus From ModeloMaquinaria Where Modelo = @p0", modelo).Rows(0)
            Dim id = CInt(r("Id_Modelo"))
            ' The division and depto are stored along with the family, all taken from the node's
            ' path.
            Assert.Equal("01", CStr(r("MNuevaDivision")).Trim)
            Assert.Equal("0101", CStr(r("MNuevaDepto")).Trim)
            Assert.Equal("010102", CStr(r("MNuevaFamilia")).Trim)
            Assert.Equal("010202", CStr(r("MUsadaFamilia")).Trim)

            ' list filtered by type, brand and text
            EnPantalla(Sub()
                           ' The list is filtered by type, brand and text together, so only this
                           ' model can match.
                           f.CboTipoMaquinariaFiltro.SelectedValue = idTipo
                           f.CboMarcaFiltro.SelectedValue = idMarca
                           f.TxtFiltro.Text = modelo
                           P(f, "CmdRefrescar").PerformClick()
                       End Sub)
            Assert.True(EnPantalla(Function() Hay(f.Grid, "Col_Id_ModeloMaquinaria", CStr(id))))

            ' view
            EnPantalla(Sub()
                           Selecciona(f.Grid, "Col_Id_ModeloMaquinaria", CStr(id))
                           P(f, "CmdConsultar").PerformClick()
                       End Sub)
            Assert.Equal(modelo, EnPantalla(Function() f.TxtModelo.Text))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())

            ' modify
            EnPantalla(Sub()
                           ' Refreshing after Cancela reloads the list before the row is selected
                           ' again.
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "Col_Id_ModeloMaquinaria", CStr(id))
                           P(f, "CmdModificar").PerformClick()
                           f.TxtModelo.Text = modelo & "B"
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Assert.Equal(modelo & "B", CStr(Valor("Select Modelo From ModeloMaquinaria Where Id_Modelo = @p0", id)))

            ' delete (Estatus '0') with the supervisor's approval: the list no longer shows it
            EnPantalla(Sub()
                           f.TxtFiltro.Text = modelo
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "Col_Id_ModeloMaquinaria", CStr(id))
                           P(f, "CmdEliminar").PerformClick()
                           ' As for types, the approval is queued after Eliminar and is used by
                           ' the supervisor dialog that Aceptar shows.
                           Dialogos.Enqueue(Aprueba("SUPERVISOR", "super"))
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            ' Deleting a model sets Estatus to '0'. The row stays in the table, but the refreshed
            ' list no longer contains it.
            Assert.Equal("0", CStr(Valor("Select Estatus From ModeloMaquinaria Where Id_Modelo = @p0", id)).Trim)
            Assert.False(EnPantalla(Function() Hay(f.Grid, "Col_Id_ModeloMaquinaria", CStr(id))))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Modelos_ElRenglonVacioDelFinalNoTiraElPrograma()
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmModelos)("FrmModelos"))
        Try
            EnPantalla(Sub()
                           Mensajes.Clear()
                           P(f, "CmdRefrescar").PerformClick()
                           ' The grid's last row is made current before Modificar, and the form is
                           ' expected to answer with a message.
                           f.Grid.CurrentCell = f.Grid.Rows(f.Grid.Rows.Count - 1).Cells(0)
                           P(f, "CmdModificar").PerformClick()
                       End Sub)
            ' The form gives its selection message, and the test goes on.
            Assert.Contains(Mensajes, Function(m) m.Contains("Selecciona Una Celda Valida"))
        Finally
            Cierra(f)
        End Try
    End Sub
#End Region

#Region "Maquinaria"
    <Fact>
    Public Sub Maquinaria_AltaDeUnaMaquinaDeClienteConFotoApareceEnLaLista()
        Dim cliente = NuevoCliente()
        Dim idTipo, idMarca As Integer
        Dim idModelo = NuevoModelo(idTipo, idMarca)
        Dim serie = Unico("A")
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            EnPantalla(Sub()
                           P(f, "CmdNuevo").PerformClick()
                           f.TxtId_Cliente.Text = cliente
                           ' OnLostFocus is raised as if the user left the client field after
                           ' typing the id.
                           Dispara(f.TxtId_Cliente, "OnLostFocus", EventArgs.Empty)
                           f.CboTipoMaquinaria.SelectedValue = idTipo
                           f.CboMarca.SelectedValue = idMarca
                           ' Leaving the brand combo loads CboModelo for the chosen type and
                           ' brand, so the model is set only after this.
                           Dispara(f.CboMarca, "OnLostFocus", EventArgs.Empty)
                           f.CboModelo.SelectedValue = idModelo
                           f.TxtSerie.Text = serie
                           ' The image goes into the private picture box. The save must store it,
                           ' and Imagen is checked as non-null.
                           P(f, "pictureBox1").Image = Imagen()
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Dim r = Consulta("Select Id_Maquinaria, Id_Cliente, Id_Modelo, Estatus, Es_Propia, Imagen From Maquinaria Where Serie = @p0", serie).Rows(0)
            Assert.Equal(cliente, CStr(r("Id_Cliente")).Trim)
            Assert.Equal(idModelo, CInt(r("Id_Modelo")))
            ' A newly saved machine has Estatus 1.
            Assert.Equal(1, CInt(r("Estatus")))
            Assert.False(IsDBNull(r("Imagen")))
            ' the list, filtered by serial, shows it with its photo
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "CmdRefrescar").PerformClick()
                       End Sub)
            Assert.True(EnPantalla(Function() Hay(f.Grid, "ColSerie", serie)))
            Dim visto As Image = Nothing
            EnPantalla(Sub()
                           Selecciona(f.Grid, "ColSerie", serie)
                           ' The current cell moves to the photo button column of the same row.
                           f.Grid.CurrentCell = f.Grid.CurrentRow.Cells("ColVerFoto")
                           ' The queued action receives the photo dialog, keeps its image and
                           ' closes it, so the cell click can return.
                           Dialogos.Enqueue(Sub(d)
                                                visto = P(d, "pBox").Image
                                                d.Close()
                                            End Sub)
                           ' The event arguments name the photo column and the current row, as a
                           ' real click on that button would.
                           Dispara(f.Grid, "OnCellContentClick", New DataGridViewCellEventArgs(f.Grid.Columns("ColVerFoto").Index, f.Grid.CurrentRow.Index))
                       End Sub)
            Assert.NotNull(visto)
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_UnaUnidadPropiaUsadaEscribeSuArticuloConLosCodigosDeUsada()
        Dim idTipo, idMarca As Integer
        Dim idModelo = NuevoModelo(idTipo, idMarca)
        Dim serie = Unico("P")
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            EnPantalla(Sub()
                           P(f, "CmdNuevo").PerformClick()
                           ' An own unit, so no client id is typed.
                           f.chk_EsPropia.Checked = True
                           f.CboTipoMaquinaria.SelectedValue = idTipo
                           f.CboMarca.SelectedValue = idMarca
                           Dispara(f.CboMarca, "OnLostFocus", EventArgs.Empty)
                           ' Classification 2 is chosen. With it, the article is expected to carry
                           ' the model's used-unit codes.
                           f.CboClasificacion.SelectedValue = 2
                           f.CboModelo.SelectedValue = idModelo
                           f.TxtSerie.Text = serie
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            ' The article code is "M" followed by the serial. It is stored on the machine row and
            ' looked up in alm_Articulos.
            Assert.Equal("M" & serie, CStr(Valor("Select Articulo From Maquinaria Where Serie = @p0 And Es_Propia = 1", serie)).Trim)
            Dim a = Consulta("Select division, depto, familia, estatus From alm_Articulos Where articulo = @p0", "M" & serie).Rows(0)
            ' 0102 and 010201 are the used-unit depto and family that NuevoModelo gave the model.
            Assert.Equal("0102", CStr(a("depto")).Trim)
            Assert.Equal("010201", CStr(a("familia")).Trim)
            Assert.Equal("ACTIVO", CStr(a("estatus")).Trim)
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_ModificaConsultaYEliminaConSupervisor()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        Dim id = NuevaMaquinaria(cliente, False, serie)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            ' view
            EnPantalla(Sub()
                           ' The list is filtered by the serial before the row is picked.
                           f.TxtSerieFiltro.Text = serie
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColSerie", serie)
                           P(f, "CmdConsultar").PerformClick()
                       End Sub)
            Assert.Equal(serie, EnPantalla(Function() f.TxtSerie.Text))
            Assert.Equal(cliente, EnPantalla(Function() f.TxtId_Cliente.Text))
            ' The two serials are joined with "|" so one assertion compares both.
            Assert.Equal("MOT2088|TRA5511", EnPantalla(Function() f.txtSerieMotor.Text & "|" & f.txtSerieTransmision.Text))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())

            ' modify with the supervisor's approval: the serials are kept
            EnPantalla(Sub()
                           Selecciona(f.Grid, "ColSerie", serie)
                           ' For machines the supervisor dialog comes up on Modificar itself, so
                           ' the approval is queued before that click.
                           Dialogos.Enqueue(Aprueba("SUPERVISOR", "super"))
                           P(f, "CmdModificar").PerformClick()
                           f.TxtComentarios.Text = "REVISADA"
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Assert.Equal("REVISADA", CStr(Valor("Select Comentarios From Maquinaria Where Id_Maquinaria = @p0", id)).Trim)
            Dim series = Consulta("Select SerieMotor, SerieTransmision From Maquinaria Where Id_Maquinaria = @p0", id).Rows(0)
            ' Editing Comentarios must leave the motor and transmission serials as they were.
            Assert.Equal("MOT2088|TRA5511", CStr(series(0)).Trim & "|" & CStr(series(1)).Trim)

            ' delete with the supervisor's approval: estatus 0 and out of the list
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColSerie", serie)
                           ' Eliminar asks for the approval directly, so it is queued before that
                           ' click.
                           Dialogos.Enqueue(Aprueba("SUPERVISOR", "super"))
                           P(f, "CmdEliminar").PerformClick()
                       End Sub)
            ' The deleted machine keeps its row with Estatus 0, and the refreshed list leaves it
            ' out.
            Assert.Equal(0, CInt(Valor("Select Estatus From Maquinaria Where Id_Maquinaria = @p0", id)))
            Assert.False(EnPantalla(Function() Hay(f.Grid, "ColSerie", serie)))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_UnaUnidadPropiaConDivisionSinDefinirNoSeModifica()
        Dim serie As String = ""
        Dim id = NuevaMaquinaria(NuevoCliente(), True, serie)
        ' The model of this own unit gets new-unit division 'XX', and the save is expected to be
        ' refused.
        Consulta("Update ModeloMaquinaria Set MNuevaDivision = 'XX' Where Id_Modelo = (Select Id_Modelo From Maquinaria Where Id_Maquinaria = @p0)", id)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColSerie", serie)
                           Dialogos.Enqueue(Aprueba("SUPERVISOR", "super"))
                           P(f, "CmdModificar").PerformClick()
                           f.TxtComentarios.Text = "REVISADA"
                           Mensajes.Clear()
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            ' The refusal message appears, and Comentarios keeps the empty value NuevaMaquinaria
            ' gave it.
            Assert.Contains(Mensajes, Function(m) m.Contains("Reviza la Clasificacion"))
            Assert.Equal("", CStr(Valor("Select Comentarios From Maquinaria Where Id_Maquinaria = @p0", id)).Trim)
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_SinAprobacionDelSupervisorNoSeModifica()
        Dim serie As String = ""
        NuevaMaquinaria(NuevoCliente(), False, serie)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            EnPantalla(Sub()
                           Mensajes.Clear()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColSerie", serie)
                           ' Rechaza cancels the supervisor dialog that Modificar opens.
                           Dialogos.Enqueue(AddressOf Rechaza)
                           P(f, "CmdModificar").PerformClick()
                       End Sub)
            Assert.Contains(Mensajes, Function(m) m.Contains("No Tienes Permiso de Realizar Esta Operacion"))
            ' The catalog tab stays selected, which shows the capture tab did not open.
            Assert.Same(EnPantalla(Function() f.TabCatalogo), EnPantalla(Function() f.SSTab.SelectedTab))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_LaListaDeModelosSigueAlTipoYLaMarca()
        Dim idTipo, idMarca, idTipo2, idMarca2 As Integer
        Dim idModelo = NuevoModelo(idTipo, idMarca)
        ' The second model differs from the first in both type and brand, so each list can exclude
        ' the other.
        Dim idModelo2 = NuevoModelo(idTipo2, idMarca2)
        ' a model of the same type and brand deleted in Modelos (Estatus '0') is not offered
        Consulta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Estatus, Fum, Id_usuario) Values (@p0, @p1, 'BORRADO', '0', GETDATE(), 1)", idTipo, idMarca)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            Dim modelos = EnPantalla(Function()
                                         P(f, "CmdNuevo").PerformClick()
                                         f.CboTipoMaquinaria.SelectedValue = idTipo
                                         f.CboMarca.SelectedValue = idMarca
                                         Dispara(f.CboMarca, "OnLostFocus", EventArgs.Empty)
                                         ' CboModelo is bound to rows, so each item is a
                                         ' DataRowView whose Id_Modelo is read.
                                         Return f.CboModelo.Items.Cast(Of DataRowView).Select(Function(v) CInt(v("Id_Modelo"))).ToList
                                     End Function)
            ' Only the active model of the chosen type and brand is offered. 'BORRADO' and the
            ' other model are not.
            Assert.Equal({idModelo}, modelos)
            modelos = EnPantalla(Function()
                                     f.CboTipoMaquinaria.SelectedValue = idTipo2
                                     f.CboMarca.SelectedValue = idMarca2
                                     ' This time leaving the type combo reloads the list, with
                                     ' both type and brand changed.
                                     Dispara(f.CboTipoMaquinaria, "OnLostFocus", EventArgs.Empty)
                                     Return f.CboModelo.Items.Cast(Of DataRowView).Select(Function(v) CInt(v("Id_Modelo"))).ToList
                                 End Function)
            Assert.Equal({idModelo2}, modelos)
            ' The IVA field follows the chosen type and shows the 16 that NuevoModelo stored.
            Assert.Equal("16", EnPantalla(Function() f.txtIVA.Text))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_SeEscogeUnaMaquinaDelClienteParaElFiltroEImprimeLaLista()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        Dim id = NuevaMaquinaria(cliente, False, serie)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            EnPantalla(Sub()
                           f.TxtId_Cliente.Text = cliente
                           ' The queued action filters the picker by serial, takes its first row
                           ' and accepts. It is queued before the button that opens the picker.
                           Dialogos.Enqueue(Sub(d)
                                                Dim s = DirectCast(d, dalneZa.frmSelMaquinaria)
                                                s.txtFiltro.Text = serie
                                                P(s, "cmdRefrescar").PerformClick()
                                                s.Grid.CurrentCell = s.Grid.Rows(0).Cells(0)
                                                P(s, "cmdAceptar").PerformClick()
                                            End Sub)
                           f.BtnBuscaMaquinaria.PerformClick()
                       End Sub)
            ' The picker's choice fills the machine id and the serial of the list filter.
            Assert.Equal(CStr(id), EnPantalla(Function() f.TxtIdMaquinariaFiltro.Text))
            Assert.Equal(serie, EnPantalla(Function() f.TxtNumeroSerie.Text))

            ' the filtered list prints through the report viewer with its row
            Dim reporte = EnPantalla(Function()
                                         ' The serial filter is blanked, but the list is still
                                         ' expected to hold only the picked machine, since the
                                         ' report must have one row.
                                         f.TxtSerieFiltro.Text = ""
                                         P(f, "CmdRefrescar").PerformClick()
                                         P(f, "CmdReporte").PerformClick()
                                         ' The report form is the last FrmReporte among the open
                                         ' forms. It is closed before its data is returned.
                                         Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                         Dim doc = DirectCast(visor.Visor.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                         visor.Close()
                                         Return doc.Data
                                     End Function)
            Assert.Equal(1, reporte.Rows.Count)
            ' The report's ColSerie column holds the machine's serial.
            Assert.Equal(serie, CStr(reporte.Rows(0)("ColSerie")))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Maquinaria_SePoneEnVentaYSeActualizaSinDuplicar()
        Dim serie As String = ""
        Dim id = NuevaMaquinaria(NuevoCliente(), False, serie)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMaquinaria)("FrmMaquinaria"))
        Try
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "CmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColSerie", serie)
                           ' The sale dialog is filled and Insertar is pressed twice, the second
                           ' time with a lower price, and then the dialog is left with Cancelar.
                           Dialogos.Enqueue(Sub(d)
                                                Dim v = DirectCast(d, dalneZa.FrmAntMaquinariaVenta)
                                                v.TxtPrecio.Text = "150000"
                                                v.CmbMoneda.SelectedIndex = 0
                                                v.CmbUbicacion.Text = "PATIO CULIACAN"
                                                v.TxtAno.Text = "2015"
                                                v.TxtHoras.Text = "3200"
                                                P(v, "pictureBox1").Image = Imagen()
                                                v.CmdInsertar.PerformClick()
                                                v.TxtPrecio.Text = "140000"
                                                v.CmdInsertar.PerformClick()
                                                v.CmdCancelar.PerformClick()
                                            End Sub)
                           f.CmdVenta.PerformClick()
                       End Sub)
            Dim dt = Consulta("Select Precio, Ubicacion, ImgFrontal From MaquinariaEnVenta Where Id_MaquinariaEnVta = @p0", id)
            ' There is a single row for the machine with the second price, 140000, so the second
            ' Insertar updated the row instead of adding another.
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal(140000D, CDec(dt.Rows(0)("Precio")))
            Assert.Equal("PATIO CULIACAN", CStr(dt.Rows(0)("Ubicacion")))
            ' The front image from the picture box is stored with the sale.
            Assert.False(IsDBNull(dt.Rows(0)("ImgFrontal")))
        Finally
            Cierra(f)
        End Try
    End Sub
#End Region

#Region "Movimientos de maquinaria"
    ''' <summary>A new exit movement of the machine, entered through the screen and its pickers.</summary>
    Private Shared Function CapturaMovimiento(ByVal f As dalneZa.FrmMovimientosMaquinaria, ByVal cliente As String, ByVal serie As String, ByVal serieCheck As String) As String
        ' Fills an exit movement of type VENTA with fixed texts that later tests compare, picks
        ' the machine and the checklist, then saves.
        EnPantalla(Sub()
                       P(f, "cmdNuevo").PerformClick()
                       f.CmbE_S.Text = "SALIDA"
                       f.CboTipoMovimiento.Text = "VENTA"
                       f.TxtId_Cliente.Text = cliente
                       f.TxtSolicita.Text = "PEDRO"
                       f.txtAutoriza.Text = "LUIS"
                       f.TxtConcepto.Text = "VENTA DE UNIDAD"
                       f.CboEntrego.Text = "ALMACENISTA"
                       f.TxtComentarios.Text = "SIN DETALLES"
                       f.txtMovtoOrigen.Text = "PEDIDO 451"
                       ' The two dialogs are answered in the order they open. The machine picker,
                       ' filtered by serial, is queued just before BtnBuscarMaq.
                       Dialogos.Enqueue(Sub(d)
                                            Dim s = DirectCast(d, dalneZa.frmSelMaquinaria)
                                            s.txtFiltro.Text = serie
                                            P(s, "cmdRefrescar").PerformClick()
                                            s.Grid.CurrentCell = s.Grid.Rows(0).Cells(0)
                                            P(s, "cmdAceptar").PerformClick()
                                        End Sub)
                       P(f, "BtnBuscarMaq").PerformClick()
                       Dialogos.Enqueue(Sub(d)
                                            ' The checklist picker is queued just before its
                                            ' button. The first listed folio is taken.
                                            Dim s = DirectCast(d, dalneZa.frmSelFolioInspeccionMaq)
                                            P(s, "cmdRefrescar").PerformClick()
                                            s.Grid.CurrentCell = s.Grid.Rows(0).Cells(0)
                                            P(s, "cmdAceptar").PerformClick()
                                        End Sub)
                       f.btnBuscaFolioInsMaq.PerformClick()
                   End Sub)
        ' Picking the checklist copies its serie and its destination into the movement.
        Assert.Equal(serieCheck, EnPantalla(Function() f.txtSerieInspeccionMaq.Text))
        Assert.Equal("RANCHO 5", EnPantalla(Function() f.txtADir.Text))
        ' Messages are cleared so the callers' assertions see only what the save showed.
        Mensajes.Clear()
        EnPantalla(Sub() P(f, "CmdAceptar").PerformClick())
        ' The movement is found through the checklist serie, which belongs to this test alone.
        Return CStr(Valor("Select Movimiento From MovimientosMaquinaria Where SerieCheckList = @p0", serieCheck))
    End Function

    <Fact>
    Public Sub Movimiento_SalidaDeUnaMaquinaQuedaEnCapturaConSuCheckList()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        Dim idMaq = NuevaMaquinaria(cliente, False, serie)
        Dim folio As Integer
        Dim serieCheck = NuevoCheckList(idMaq, folio)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria"))
        Try
            Dim mov = CapturaMovimiento(f, cliente, serie, serieCheck)
            Dim r = Consulta("Select * From MovimientosMaquinaria Where Movimiento = @p0", mov).Rows(0)
            ' The movement number has six characters.
            Assert.Equal(6, mov.Length)
            ' A new movement starts in CAPTURA with Entrada_Salida "S".
            Assert.Equal("CAPTURA", CStr(r("Estatus")).Trim)
            Assert.Equal("S", CStr(r("Entrada_Salida")).Trim)
            Assert.Equal("VENTA", CStr(r("TipoMovimiento")).Trim)
            Assert.Equal(idMaq, CInt(r("Id_Maquinaria")))
            Assert.Equal(cliente, CStr(r("ID_CLIENTE")).Trim)
            Assert.Equal("ALMACENISTA", CStr(r("Entrego")).Trim)
            ' FolioCheckList holds the picked checklist's folio, 7.
            Assert.Equal(CStr(folio), CStr(r("FolioCheckList")).Trim)
            Assert.Equal("PEDIDO 451", CStr(r("Referencia")).Trim)
            ' The save message names the movement, followed by a space.
            Assert.Contains(Mensajes, Function(m) m.StartsWith("El Movimiento " & mov & " "))
            Assert.Equal(1, CInt(r("Id_Usuario")))
            ' the checklist is tied to the movement and no longer offered
            Assert.Equal(mov, CStr(Valor("Select Movimiento From InspeccionMaq Where Serie = @p0 And Folio = @p1", serieCheck, folio)).Trim)
            ' the list, filtered by serial, shows it
            EnPantalla(Sub()
                           ' The list is filtered by the machine's serial before it is checked for
                           ' the movement.
                           f.TxtSerieFiltro.Text = serie
                           P(f, "cmdRefrescar").PerformClick()
                       End Sub)
            Assert.True(EnPantalla(Function() Hay(f.Grid, "ColMovimiento", mov)))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Movimiento_SeConsultaSeModificaEnCapturaYSeConfirma()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        Dim idMaq = NuevaMaquinaria(cliente, False, serie)
        Dim folio As Integer
        Dim serieCheck = NuevoCheckList(idMaq, folio)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria"))
        Try
            Dim mov = CapturaMovimiento(f, cliente, serie, serieCheck)

            ' view: the movement with its Entrego and its checklist route
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           P(f, "cmdConsultar").PerformClick()
                       End Sub)
            ' The view restores Entrego, the origin reference and the checklist route.
            Assert.Equal("ALMACENISTA", EnPantalla(Function() f.CboEntrego.Text))
            Assert.Equal("PEDIDO 451", EnPantalla(Function() f.txtMovtoOrigen.Text))
            Assert.Equal("RANCHO 5", EnPantalla(Function() f.txtADir.Text))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())

            ' modify while CAPTURA: Entrego is kept
            EnPantalla(Sub()
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           P(f, "cmdModificar").PerformClick()
                           f.TxtConcepto.Text = "VENTA CONTADO"
                           ' Only the concept is changed; Entrego must survive the modify.
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            Dim r = Consulta("Select Concepto, Entrego, Estatus From MovimientosMaquinaria Where Movimiento = @p0", mov).Rows(0)
            Assert.Equal("VENTA CONTADO", CStr(r("Concepto")).Trim)
            Assert.Equal("ALMACENISTA", CStr(r("Entrego")).Trim)

            ' confirm from the grid
            EnPantalla(Sub()
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           ' The current cell moves to the confirm button column of the movement's
                           ' row.
                           f.Grid.CurrentCell = f.Grid.CurrentRow.Cells("ColActualizar")
                           ' A click on that column confirms the movement, and its Estatus becomes
                           ' ACTUALIZAD.
                           Dispara(f.Grid, "OnCellContentClick", New DataGridViewCellEventArgs(f.Grid.Columns("ColActualizar").Index, f.Grid.CurrentRow.Index))
                       End Sub)
            Assert.Equal("ACTUALIZAD", CStr(Valor("Select Estatus From MovimientosMaquinaria Where Movimiento = @p0", mov)).Trim)
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Movimiento_ConfirmadoNoSePuedeModificar()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        Dim idMaq = NuevaMaquinaria(cliente, False, serie)
        Dim mov = Unico("").Substring(3)
        ' The movement is inserted already confirmed. The concept CONFIRMADO would show any change
        ' a modify made.
        Consulta("Insert Into MovimientosMaquinaria (Movimiento, ID_EMPRESA, ID_CLIENTE, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Estatus, Fecha, Concepto, Comentarios, Id_Usuario, Fum)" &
                 " Values (@p0, '01', @p1, @p2, 'S', 'VENTA', 'ACTUALIZAD', GETDATE(), 'CONFIRMADO', '', 1, GETDATE())", mov, cliente, idMaq)
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria"))
        Try
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           P(f, "cmdModificar").PerformClick()
                       End Sub)
            ' the capture tab does not open and nothing changes
            Assert.Same(EnPantalla(Function() f.TabConsulta), EnPantalla(Function() f.SSTab.SelectedTab))
            ' No movement is loaded into the header, and Nuevo is still enabled.
            Assert.Equal("", EnPantalla(Function() f.txtMovimiento.Text))
            Assert.True(EnPantalla(Function() P(f, "cmdNuevo").Enabled))
            Assert.Equal("CONFIRMADO", CStr(Valor("Select Concepto From MovimientosMaquinaria Where Movimiento = @p0", mov)).Trim)
            ' nor can it be confirmed twice
            Dim r = EnPantalla(Function() dalneZa.Conexiones.SP_ModificarMovtosMaquinariaEstatus({mov}))
            ' The status procedure is called directly on the confirmed movement, and the first
            ' value it returns must not be zero. Val reads the leading number of that value.
            Assert.NotEqual(0, Val(r(0)))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Movimiento_UnaEntradaNoEsCapturable()
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria"))
        Try
            EnPantalla(Sub()
                           Mensajes.Clear()
                           P(f, "cmdNuevo").PerformClick()
                           ' ENTRADA is typed as the movement type. Leaving the combo makes the
                           ' form check it.
                           f.CboTipoMovimiento.Text = "ENTRADA"
                           Dispara(f.CboTipoMovimiento, "OnLostFocus", EventArgs.Empty)
                           P(f, "CmdCancela").PerformClick()
                       End Sub)
            Assert.Contains(Mensajes, Function(m) m.Contains("El movimiento seleccionado no es capturable"))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub FolioCheckList_CancelarNoEscogeNingunFolio()
        Dim folio = EnPantalla(Function()
                                   ' The folio is preset to 5 so the reset to 0 on cancel can be
                                   ' seen.
                                   dalneZa.NetVariables.iFolioCheckList = 5
                                   Dim s = New dalneZa.frmSelFolioInspeccionMaq
                                   Dialogos.Enqueue(Sub(d) P(d, "cmdCancelar").PerformClick())
                                   ' ShowDialog blocks until the queued action presses Cancelar.
                                   s.ShowDialog()
                                   Return dalneZa.NetVariables.iFolioCheckList
                               End Function)
        ' After a cancel, no folio is chosen, so the value is 0.
        Assert.Equal(0, folio)
    End Sub
#End Region

#Region "Renta de maquinaria"
    ''' <summary>A new rental of a free own machine, entered through the screen and its picker.</summary>
    Private Shared Function CapturaRenta(ByVal f As dalneZa.FrmRentaMaquinaria, ByVal cliente As String, ByVal serie As String, ByVal concepto As String, Optional ByVal referencia As String = "CONTRATO 9") As String
        EnPantalla(Sub()
                       ' Fills a rental with the given concept and reference and a checklist
                       ' image, picks the machine, then saves. The reference defaults to CONTRATO
                       ' 9.
                       P(f, "cmdNuevo").PerformClick()
                       f.TxtId_Cliente.Text = cliente
                       f.TxtSolicita.Text = "PEDRO"
                       f.TxtConcepto.Text = concepto
                       f.CboEntrego.Text = "ALMACENISTA"
                       f.TxtComentarios.Text = "RENTA MENSUAL"
                       f.txtMovtoOrigen.Text = referencia
                       ' The checklist image is put in the private picture box so the save stores
                       ' it.
                       P(f, "pbCheck").Image = Imagen()
                       Dialogos.Enqueue(Sub(d)
                                            Dim s = DirectCast(d, dalneZa.frmSelMaquinariaRenta)
                                            s.txtFiltro.Text = serie
                                            P(s, "cmdRefrescar").PerformClick()
                                            ' The picker's first row is chosen through its second
                                            ' cell.
                                            s.Grid.CurrentCell = s.Grid.Rows(0).Cells(1)
                                            P(s, "cmdAceptar").PerformClick()
                                        End Sub)
                       P(f, "BtnBuscarMaq").PerformClick()
                       ' Messages are cleared so the callers see only what this Aceptar showed.
                       Mensajes.Clear()
                       P(f, "CmdAceptar").PerformClick()
                   End Sub)
        ' The rental is found by its concept. Each call must pass a concept that no other rental
        ' has.
        Return CStr(Valor("Select Movimiento From RentaMaquinaria Where Concepto = @p0", concepto))
    End Function

    Private Shared Sub Avanza(ByVal f As dalneZa.FrmRentaMaquinaria, ByVal mov As String)
        EnPantalla(Sub()
                       P(f, "cmdRefrescar").PerformClick()
                       ' Clicking the row's ColActualizar button moves the rental one status
                       ' forward, from CAPTURA to EN RENTA and then to FINALIZADO.
                       Selecciona(f.Grid, "ColMovimiento", mov)
                       f.Grid.CurrentCell = f.Grid.CurrentRow.Cells("ColActualizar")
                       Dispara(f.Grid, "OnCellContentClick", New DataGridViewCellEventArgs(f.Grid.Columns("ColActualizar").Index, f.Grid.CurrentRow.Index))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Renta_SeCapturaSeModificaSeRentaSeImprimeYSeFinaliza()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        ' The machine is an own unit owned by client "000000". The rental goes to another client.
        Dim idMaq = NuevaMaquinaria("000000", True, serie)
        Dim concepto = Unico("RENTA ")
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmRentaMaquinaria)("FrmRentaMaquinaria"))
        Try
            ' A reference longer than its column is not saved: no success is shown and the capture stays
            Assert.Null(CapturaRenta(f, cliente, serie, concepto, "CONTRATO DE RENTA NUMERO 9"))
            Assert.DoesNotContain(Mensajes, Function(m) m.Contains("Dado De Alta"))
            ' The concept is still on screen, which shows the capture is still open. Cancela
            ' closes it before the second try with the same concept.
            Assert.Equal(concepto, EnPantalla(Function() f.TxtConcepto.Text))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())
            ' The same concept can be reused because the failed try saved no row.
            Dim mov = CapturaRenta(f, cliente, serie, concepto)
            Dim r = Consulta("Select * From RentaMaquinaria Where Movimiento = @p0", mov).Rows(0)
            Assert.Equal("CAPTURA", CStr(r("Estatus")).Trim)
            Assert.Equal(idMaq, CInt(r("Id_Maquinaria")))
            Assert.Equal("RENTA", CStr(r("TipoMovimiento")).Trim)
            Assert.Equal("CONTRATO 9", CStr(r("Referencia")).Trim)
            ' The checklist image is stored with the rental.
            Assert.False(IsDBNull(r("CheckList")))
            Assert.Contains(Mensajes, Function(m) m.StartsWith("El Movimiento " & mov & " "))

            ' view, with its checklist image and the rental's client (not the owner of the unit)
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           P(f, "cmdConsultar").PerformClick()
                       End Sub)
            Assert.Equal(concepto, EnPantalla(Function() f.TxtConcepto.Text))
            ' The view shows the rental's client, not the "000000" that owns the unit.
            Assert.Equal(cliente, EnPantalla(Function() f.TxtId_Cliente.Text))
            Assert.Equal("ALMACENISTA", EnPantalla(Function() f.CboEntrego.Text))
            ' The checklist image is loaded back into the picture box.
            Assert.NotNull(EnPantalla(Function() P(f, "pbCheck").Image))
            EnPantalla(Sub() P(f, "CmdCancela").PerformClick())

            ' modify while CAPTURA
            EnPantalla(Sub()
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           P(f, "cmdModificar").PerformClick()
                           f.TxtComentarios.Text = "RENTA QUINCENAL"
                           P(f, "CmdAceptar").PerformClick()
                       End Sub)
            r = Consulta("Select Comentarios, Entrego, CheckList, ID_CLIENTE From RentaMaquinaria Where Movimiento = @p0", mov).Rows(0)
            Assert.Equal("RENTA QUINCENAL", CStr(r("Comentarios")).Trim)
            ' The modify keeps the client, Entrego and the checklist image.
            Assert.Equal(cliente, CStr(r("ID_CLIENTE")).Trim)
            Assert.Equal("ALMACENISTA", CStr(r("Entrego")).Trim)
            Assert.False(IsDBNull(r("CheckList")))

            ' CAPTURA -> EN RENTA: the machine is no longer offered for rent
            Avanza(f, mov)
            ' The first Avanza moves the rental from CAPTURA to EN RENTA.
            Assert.Equal("EN RENTA", CStr(Valor("Select Estatus From RentaMaquinaria Where Movimiento = @p0", mov)).Trim)

            ' see the checklist from the grid
            Dim visto As Image = Nothing
            EnPantalla(Sub()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           ' The current cell moves to the checklist button column, and the queued
                           ' action keeps the dialog's image and closes it.
                           f.Grid.CurrentCell = f.Grid.CurrentRow.Cells("ColVerCheckList")
                           Dialogos.Enqueue(Sub(d)
                                                visto = P(d, "pBox").Image
                                                d.Close()
                                            End Sub)
                           Dispara(f.Grid, "OnCellContentClick", New DataGridViewCellEventArgs(f.Grid.Columns("ColVerCheckList").Index, f.Grid.CurrentRow.Index))
                       End Sub)
            Assert.NotNull(visto)

            ' print
            Dim datos = EnPantalla(Function()
                                       Selecciona(f.Grid, "ColMovimiento", mov)
                                       P(f, "CmdReporte").PerformClick()
                                       ' The report opened for the selected rental is read through
                                       ' its report document, and the viewer is closed.
                                       Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                       Dim doc = DirectCast(visor.Visor.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                       visor.Close()
                                       Return doc.Data
                                   End Function)
            Assert.Equal(1, datos.Rows.Count)
            ' The report's single row carries the machine's serial in its Serie column.
            Assert.Equal(serie, CStr(datos.Rows(0)("Serie")))

            ' EN RENTA -> FINALIZADO
            Avanza(f, mov)
            ' The second Avanza moves the rental from EN RENTA to FINALIZADO.
            Assert.Equal("FINALIZADO", CStr(Valor("Select Estatus From RentaMaquinaria Where Movimiento = @p0", mov)).Trim)
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Renta_SeCancelaYLaMaquinaVuelveAEstarLibre()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        ' An own unit owned by "000000", free to rent.
        NuevaMaquinaria("000000", True, serie)
        Dim concepto = Unico("RENTA ")
        Dim f = EnPantalla(Function() Abrir(Of dalneZa.FrmRentaMaquinaria)("FrmRentaMaquinaria"))
        Try
            Dim mov = CapturaRenta(f, cliente, serie, concepto)
            EnPantalla(Sub()
                           f.TxtSerieFiltro.Text = serie
                           P(f, "cmdRefrescar").PerformClick()
                           Selecciona(f.Grid, "ColMovimiento", mov)
                           ' Eliminar on a rental still in capture marks it CANCELADO and keeps
                           ' the row.
                           P(f, "cmdEliminar").PerformClick()
                       End Sub)
            ' The rental's row is still there, with status CANCELADO.
            Assert.Equal("CANCELADO", CStr(Valor("Select Estatus From RentaMaquinaria Where Movimiento = @p0", mov)).Trim)
            ' a cancelled rental neither advances nor can be modified
            Dim r = EnPantalla(Function() dalneZa.Conexiones.SP_ModificarEstatusRentaMaquinaria({mov}))
            ' The status procedure returns a non-zero first value for the cancelled rental. The
            ' next capture uses the concept with a "B" added, since CapturaRenta finds rentals by
            ' concept and the cancelled one still has the first.
            Assert.NotEqual(0, Val(r(0)))
            ' and the machine can be rented again
            Assert.False(String.IsNullOrEmpty(CapturaRenta(f, cliente, serie, concepto & "B")))
        Finally
            Cierra(f)
        End Try
    End Sub

    <Fact>
    Public Sub Renta_UnaMaquinaEnRentaNoSeOfreceOtraVez()
        Dim cliente = NuevoCliente()
        Dim serie As String = ""
        Dim idMaq = NuevaMaquinaria("000000", True, serie)
        ' A rental already EN RENTA for the machine is inserted directly.
        Consulta("Insert Into RentaMaquinaria (Movimiento, ID_EMPRESA, ID_CLIENTE, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Estatus, Fecha, Concepto, Comentarios, Id_Usuario, Fum)" &
                 " Values (@p0, '01', @p1, @p2, 'S', 'RENTA', 'EN RENTA', GETDATE(), 'RENTADA', '', 1, GETDATE())", Unico("").Substring(3), cliente, idMaq)
        Dim filas = EnPantalla(Function()
                                   ' The picker's default instance is taken from My.Forms.
                                   Dim s = dalneZa.My.MyProject.Forms.frmSelMaquinariaRenta
                                   ' The count starts at -1 and stays there if the queued action
                                   ' never runs.
                                   Dim n As Integer = -1
                                   Dialogos.Enqueue(Sub(d)
                                                        Dim sel = DirectCast(d, dalneZa.frmSelMaquinariaRenta)
                                                        sel.txtFiltro.Text = serie
                                                        P(sel, "cmdRefrescar").PerformClick()
                                                        ' This is the picker's row count after filtering by
                                                        ' the machine's serial.
                                                        n = sel.Grid.Rows.Count
                                                        P(sel, "cmdCancelar").PerformClick()
                                                    End Sub)
                                   s.ShowDialog()
                                   Return n
                               End Function)
        ' A machine that has a rental EN RENTA is not offered in the picker.
        Assert.Equal(0, filas)
    End Sub
#End Region

End Class
