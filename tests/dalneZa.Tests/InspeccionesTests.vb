Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Inspections: checklist folios (frmAltaFoliosCheckList), machinery checklists
''' (FrmAbcInspeccionMaquinaria and its editor FrmInspeccionMaquinaria) and daily inspections
''' under a service contract (FrmInspeccionDiaria with frmSelContrato).
''' </summary>
Public Class InspeccionesTests

#Region "Datos de prueba"
    ''' <summary>Runs a statement on a connection of the test's own; returns the first value.</summary>
    Friend Shared Function Ejecuta(ByVal sql As String, ParamArray parametros() As Object) As Object
        ' Each call opens its own connection from the "dalneZa" connection string, apart from any
        ' connection the application holds; Using disposes it even when the command throws.
        Using cnn As New SqlConnection(ConfigurationManager.ConnectionStrings("dalneZa").ConnectionString)
            cnn.Open()
            Dim cmd As New SqlCommand(sql, cnn)
            For i = 0 To parametros.Length - 1
                ' Parameters are named by position, so the SQL refers to the first extra argument
                ' as @p0, the second as @p1, and so on; AddWithValue takes the SQL type from each
                ' .NET value.
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            ' ExecuteScalar gives the first column of the first row, so Count and Max queries
            ' return their number; callers that insert ignore the result.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' A single Random serves every call to ClienteNuevo instead of a new one per call.
    ''' </summary>
    Private Shared ReadOnly Azar As New Random()

    ''' <summary>A client id of six characters no other test has used.</summary>
    Friend Shared Function ClienteNuevo() As String
        ' Next(0, 99999) yields 0 to 99998, padded to five digits after "T"; for example 42 gives
        ' "T00042", six characters.
        Dim id As String = "T" & Azar.Next(0, 99999).ToString("00000")
        Ejecuta("Insert Into Clientes (Id_Cliente, Nombre, Estatus) Values (@p0, @p1, 'NORMAL')", id, "CLIENTE " & id)
        Return id
    End Function

    ''' <summary>A machine of the client, with its own brand, type and model; returns its id.</summary>
    Friend Shared Function MaquinaNueva(ByVal idCliente As String) As Integer
        ' One name serves as brand, type, model and machine serie, so each row below can be found
        ' again by that name.
        Dim nombre = Harness.Unico("M")
        Ejecuta("Insert Into Marcas (Marca) Values (@p0)", nombre)
        ' The insert returns no id, so it is read back; Max picks the newest row carrying this
        ' name.
        Dim idMarca = CInt(Ejecuta("Select Max(Id_Marca) From Marcas Where Marca = @p0", nombre))
        Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", nombre)
        Dim idTipo = CInt(Ejecuta("Select Max(Id_TipoMaquinaria) From TipoMaquinaria Where TipoMaquinaria = @p0", nombre))
        ' The model needs the type and brand ids, so those two rows must be inserted and read
        ' first.
        Ejecuta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Id_usuario, Fum) Values (@p0, @p1, @p2, 1, getdate())", idTipo, idMarca, nombre)
        Dim idModelo = CInt(Ejecuta("Select Max(Id_Modelo) From ModeloMaquinaria Where Modelo = @p0", nombre))
        Ejecuta("Insert Into Maquinaria (Id_Cliente, Serie, SerieMotor, SerieTransmision, Id_Marca, Id_Modelo, FechaAlta, Fum, Id_Usuario) Values (@p0, @p1, '', '', @p2, @p3, getdate(), getdate(), 1)", idCliente, nombre, idMarca, idModelo)
        ' The machine is found by its Serie, which holds the same name, and its id is what callers
        ' pass to the screens.
        Return CInt(Ejecuta("Select Max(Id_Maquinaria) From Maquinaria Where Serie = @p0", nombre))
    End Function

    ''' <summary>An active employee; returns his id.</summary>
    Friend Shared Function EmpleadoNuevo() As Integer
        Dim nombre = Harness.Unico("EMPLEADO ")
        ' The key Cve_Empleado gets its own Unico value with prefix "E", while the id is looked up
        ' by the name.
        Ejecuta("Insert Into Nom_Empleados (Cve_Empleado, Nombre, Estatus) Values (@p0, @p1, 'ACTIVO')", Harness.Unico("E"), nombre)
        Return CInt(Ejecuta("Select Max(Id_Empleado) From Nom_Empleados Where Nombre = @p0", nombre))
    End Function

    ''' <summary>
    ''' Answers the next modal dialog. The answer runs from the dialog's own loop, so the message
    ''' boxes it raises are answered too.
    ''' </summary>
    Friend Shared Sub Contesta(ByVal accion As Action(Of Form))
        ' The action is posted with BeginInvoke, so Contesta must be called before the click that
        ' opens the dialog: that click blocks in the dialog until the queued answer closes it.
        Dialogos.Enqueue(Sub(f) f.BeginInvoke(New Action(Sub() accion(f))))
    End Sub

    Friend Shared Sub Clic(ByVal frm As Form, ByVal boton As String)
        ' Find with True also searches nested containers; the first match is taken as a Button,
        ' and PerformClick runs its Click handler as a user click would.
        CType(frm.Controls.Find(boton, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>Issues the folios Desde..Hasta of the serie to the employee through the folio screen.</summary>
    Private Shared Sub EmiteFolios(ByVal frm As dalneZa.frmAltaFoliosCheckList, ByVal idEmpleado As Integer, ByVal serie As String, ByVal desde As Integer, ByVal hasta As Integer)
        frm.CboResponsable.SelectedValue = idEmpleado
        frm.txtSerie.Text = serie
        frm.TxtRangoFolio1.Text = CStr(desde)
        frm.TxtRangoFolio2.Text = CStr(hasta)
        ' The range is inclusive at both ends, so 1 to 3 issues folios 1, 2 and 3, which is why
        ' the first test expects three.
        Clic(frm, "cmdAgregar")
    End Sub

    Private Shared Function FoliosEmitidos(ByVal serie As String) As Integer
        ' Only company '01' is counted, the company the startup test finds set in Glb_Id_Empresa.
        Return CInt(Ejecuta("Select Count(*) From Folios_InspeccionMAQ Where Id_Empresa = '01' And Serie = @p0", serie))
    End Function
#End Region

#Region "Folios de check list"
    <Fact>
    Public Sub SeEmitenFoliosAUnResponsableYSeListan()
        Dim idEmpleado = EmpleadoNuevo()
        ' The serie is cut to its first ten characters; counting by serie keeps folios left by
        ' other tests out of the totals.
        Dim serie = Harness.Unico("S").Substring(0, 10)
        Dim renglones = EnPantalla(Function()
                                       Dim frm = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                                       EmiteFolios(frm, idEmpleado, serie, 1, 3)
                                       ' Grid column 1 holds the serie, so only the rows of this
                                       ' test's serie are counted.
                                       Dim n = frm.Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(1).Value) = serie)
                                       frm.Close()
                                       Return n
                                   End Function)
        Assert.Equal(3, FoliosEmitidos(serie))
        Assert.Equal(3, renglones)
    End Sub

    <Fact>
    Public Sub LosFoliosDeUnRangoSeListanYSeImprimen()
        Dim idEmpleado = EmpleadoNuevo()
        Dim serie = Harness.Unico("P").Substring(0, 10)
        Dim leido = EnPantalla(Function()
                                   Dim frm = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                                   EmiteFolios(frm, idEmpleado, serie, 1, 5)
                                   ' Of the five folios issued, listing by range 2 to 4 of this
                                   ' serie leaves three rows.
                                   frm.ChkPorRango.Checked = True
                                   frm.txtSerieConsulta.Text = serie
                                   frm.TxtRangoSelect1.Text = "2"
                                   frm.TxtRangoSelect2.Text = "4"
                                   Clic(frm, "CmdRefrescar")
                                   Dim texto = CStr(frm.Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(1).Value) = serie))
                                   Clic(frm, "CmdImprimir")
                                   ' CmdImprimir opens a report viewer, taken as the last
                                   ' FrmReporte open; it is closed so it does not linger for later
                                   ' tests.
                                   Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                   ' The expected text is grid rows, report rows and first cell:
                                   ' for folios 2 to 4 that gives "3|3|" followed by the serie and
                                   ' "2", so the first cell reads as serie then folio.
                                   texto &= "|" & frm.Reporte.Data.Rows.Count & "|" & frm.Reporte.Data.Rows(0)(0)
                                   visor.Close()
                                   frm.Close()
                                   Return texto
                               End Function)
        Assert.Equal("3|3|" & serie & "2", leido)
    End Sub

    <Fact>
    Public Sub UnFolioYaEmitidoNoSeEmiteDeNuevo()
        Dim idEmpleado = EmpleadoNuevo()
        Dim serie = Harness.Unico("D").Substring(0, 10)
        ' Clearing first means the assertions see only messages raised by this test.
        Mensajes.Clear()
        EnPantalla(Sub()
                       Dim frm = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                       ' Folios 2 and 3 are issued first, so the wider range 1 to 4 that follows
                       ' overlaps them.
                       EmiteFolios(frm, idEmpleado, serie, 2, 3)
                       ' folio 1 is free, 2 is taken: nothing of the range 1 to 4 is issued
                       EmiteFolios(frm, idEmpleado, serie, 1, 4)
                       ' a range that is not a number is asked for again
                       frm.TxtRangoFolio1.Text = "A1"
                       Clic(frm, "cmdAgregar")
                       frm.Close()
                   End Sub)
        ' The overlap message may be anywhere in the list, but the non-numeric range was tried
        ' last, so its prompt must be the last message.
        Assert.Contains(Mensajes, Function(m) m.Contains("ya se encuentran usados"))
        Assert.Contains("agrege el rango de folios", Mensajes.Last)
        ' Only folios 2 and 3 exist, so the overlapping range issued neither of its free folios, 1
        ' and 4.
        Assert.Equal(2, FoliosEmitidos(serie))
    End Sub

    <Fact>
    Public Sub SeEmiteUnRangoDeUnSoloFolio()
        Dim idEmpleado = EmpleadoNuevo()
        Dim serie = Harness.Unico("U").Substring(0, 10)
        EnPantalla(Sub()
                       Dim frm = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                       ' A range whose start equals its end must still issue exactly one folio.
                       EmiteFolios(frm, idEmpleado, serie, 7, 7)
                       frm.Close()
                   End Sub)
        Assert.Equal(1, FoliosEmitidos(serie))
    End Sub
#End Region

#Region "Check list de maquinaria"
    ''' <summary>Fills a new checklist in the editor that the list screen shows modally.</summary>
    Private Shared Sub LlenaCheckListNuevo(ByVal idEmpleado As Integer, ByVal idMaquina As Integer, ByVal chofer As String, ByVal folioVisto As List(Of String))
        ' This answer is queued before CmdNuevo is clicked; folioVisto records the serie and folio
        ' the editor offers before any change, for example serie "CX" with folio 1 gives "CX-1".
        Contesta(Sub(f)
                             Dim frm = CType(f, dalneZa.FrmInspeccionMaquinaria)
                             frm.CboResponsable.SelectedValue = idEmpleado
                             folioVisto.Add(frm.txtSerie.Text & "-" & frm.txtFolio.Text)
                             frm.TxtId_Maquinaria.Text = CStr(idMaquina)
                             frm.txtChofer.Text = chofer
                             ' Accepting saves the checklist and ends the editor's dialog, which
                             ' lets the click on CmdNuevo return.
                             frm.CmdAceptar.PerformClick()
                         End Sub)
    End Sub

    <Fact>
    Public Sub UnCheckListSeLlenaSeModificaSeEncuentraYSeElimina()
        Dim idCliente = ClienteNuevo()
        Dim idMaquina = MaquinaNueva(idCliente)
        Dim idEmpleado = EmpleadoNuevo()
        Dim serie = Harness.Unico("C").Substring(0, 10)
        Dim vistos As New List(Of String)

        ' New checklist, on the first free folio of its responsible
        EnPantalla(Sub()
                       Dim folios = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                       ' Folios 1 and 2 are issued to the employee, so the editor must offer folio
                       ' 1, the first free one.
                       EmiteFolios(folios, idEmpleado, serie, 1, 2)
                       folios.Close()
                       Dim frm = Abrir(Of dalneZa.FrmAbcInspeccionMaquinaria)("FrmAbcInspeccionMaquinaria")
                       LlenaCheckListNuevo(idEmpleado, idMaquina, "JUAN", vistos)
                       ' The list screen is left open; the later blocks find it again through
                       ' Application.OpenForms.
                       Clic(frm, "CmdNuevo")
                   End Sub)
        Assert.Equal(serie & "-1", vistos(0))
        Assert.Equal("JUAN", CStr(Ejecuta("Select Chofer From InspeccionMaq Where Serie = @p0 And Folio = 1", serie)))
        Assert.Equal(idMaquina, CInt(Ejecuta("Select Id_Maquinaria From InspeccionMaq Where Serie = @p0 And Folio = 1", serie)))

        ' Found by the filters, modified, deleted
        Dim encontrados = EnPantalla(Function()
                                         ' Last picks the list screen the previous block left
                                         ' open.
                                         Dim frm = Application.OpenForms.OfType(Of dalneZa.FrmAbcInspeccionMaquinaria).Last
                                         frm.txtSerie.Text = serie
                                         frm.TxtIdMaquinariaFiltro.Text = CStr(idMaquina)
                                         Clic(frm, "CmdRefrescar")
                                         Dim n = frm.Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells("ColSeriechk").Value) = serie)
                                         ' With the filters set to this serie and machine, row 0
                                         ' is this checklist, and CmdModificar opens the editor on
                                         ' the current row.
                                         frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                                         Contesta(Sub(f)
                                                              Dim editor = CType(f, dalneZa.FrmInspeccionMaquinaria)
                                                              editor.txtChofer.Text = "PEDRO"
                                                              editor.CmdAceptar.PerformClick()
                                                          End Sub)
                                         Clic(frm, "CmdModificar")
                                         Return n
                                     End Function)
        Assert.Equal(1, encontrados)
        Assert.Equal("PEDRO", CStr(Ejecuta("Select Chofer From InspeccionMaq Where Serie = @p0 And Folio = 1", serie)))

        ' Viewed, and the list printed
        Dim visto = EnPantalla(Function()
                                   Dim frm = Application.OpenForms.OfType(Of dalneZa.FrmAbcInspeccionMaquinaria).Last
                                   frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                                   Dim leido = ""
                                   Contesta(Sub(f)
                                                Dim editor = CType(f, dalneZa.FrmInspeccionMaquinaria)
                                                ' In view mode the editor shows the driver, the
                                                ' machine's Serie as chassis serie, and a disabled
                                                ' driver box, hence "False" in the expected text.
                                                leido = editor.txtChofer.Text & "|" & editor.txtSerieChasis.Text & "|" & editor.txtChofer.Enabled
                                                editor.CmdAceptar.PerformClick()
                                            End Sub)
                                   Clic(frm, "CmdConsultar")
                                   ' The report data holds the single listed checklist, so it has
                                   ' 1 row and its ColSeriechk is the serie.
                                   Clic(frm, "CmdReporte")
                                   Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                   leido &= "|" & frm.Reporte.Data.Rows.Count & "|" & frm.Reporte.Data.Rows(0)("ColSeriechk")
                                   visor.Close()
                                   Return leido
                               End Function)
        Assert.Equal("PEDRO|" & CStr(Ejecuta("Select Serie From Maquinaria Where Id_Maquinaria = @p0", idMaquina)) & "|False|1|" & serie, visto)

        ' Deleted; the list then holds only its closing yellow row, which Modificar refuses
        Dim aviso = EnPantalla(Function()
                                   Dim frm = Application.OpenForms.OfType(Of dalneZa.FrmAbcInspeccionMaquinaria).Last
                                   frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                                   ' Eliminar removes the selected checklist; the refresh then
                                   ' reloads the list without it.
                                   Clic(frm, "CmdEliminar")
                                   Clic(frm, "CmdRefrescar")
                                   frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                                   ' Clearing here makes LastOrDefault the message raised by
                                   ' Modificar on the remaining row, or Nothing if no message was
                                   ' raised.
                                   Mensajes.Clear()
                                   Clic(frm, "CmdModificar")
                                   frm.Close()
                                   Return Mensajes.LastOrDefault
                               End Function)
        Assert.Equal(0, CInt(Ejecuta("Select Count(*) From InspeccionMaq Where Serie = @p0", serie)))
        Assert.Equal("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", aviso)
    End Sub

    <Fact>
    Public Sub UnFolioUsadoNoSeOfreceDeNuevo()
        Dim idCliente = ClienteNuevo()
        Dim idMaquina = MaquinaNueva(idCliente)
        Dim idEmpleado = EmpleadoNuevo()
        Dim serie = Harness.Unico("F").Substring(0, 10)
        Dim vistos As New List(Of String)
        Dim marcados = EnPantalla(Function()
                                      Dim folios = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                                      EmiteFolios(folios, idEmpleado, serie, 1, 2)
                                      folios.Close()
                                      Dim frm = Abrir(Of dalneZa.FrmAbcInspeccionMaquinaria)("FrmAbcInspeccionMaquinaria")
                                      LlenaCheckListNuevo(idEmpleado, idMaquina, "A", vistos)
                                      Clic(frm, "CmdNuevo")
                                      ' The second checklist must get folio 2, because folio 1 is
                                      ' now used.
                                      LlenaCheckListNuevo(idEmpleado, idMaquina, "B", vistos)
                                      Clic(frm, "CmdNuevo")
                                      frm.Close()
                                      ' The folio list ticks the used folios (the check box takes a Boolean).
                                      folios = Abrir(Of dalneZa.frmAltaFoliosCheckList)("frmAltaFoliosCheckList")
                                      ' The folio list is filtered by the responsible, and the
                                      ' refresh loads that employee's folios.
                                      folios.CboResponsable.SelectedValue = idEmpleado
                                      Clic(folios, "CmdRefrescar")
                                      ' Column 1 is the serie, column 2 the folio and column 3 the
                                      ' used flag; the TypeOf check skips cells that hold no
                                      ' Boolean before CBool, giving "1,2" when both folios are
                                      ' used.
                                      Dim texto = String.Join(",", folios.Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) = serie AndAlso TypeOf r.Cells(3).Value Is Boolean AndAlso CBool(r.Cells(3).Value)).Select(Function(r) CStr(r.Cells(2).Value)))
                                      folios.Close()
                                      Return texto
                                  End Function)
        Assert.Equal({serie & "-1", serie & "-2"}, vistos.ToArray)
        Assert.Equal("1,2", marcados)
        ' In the table, a used folio is stored as 1.
        Assert.Equal(1, CInt(Ejecuta("Select Usado From Folios_InspeccionMAQ Where Serie = @p0 And Folio = 1", serie)))
    End Sub
#End Region

#Region "Inspeccion diaria"
    ''' <summary>A contract of the client with the machine, as the contracts screen leaves it.</summary>
    Friend Shared Function ContratoNuevo(ByVal idCliente As String, ByVal idMaquina As Integer) As String
        Dim contrato = Harness.Unico("CTO-")
        ' The folio follows the highest one in ServiciosContrato, or is 1 when the table is empty
        ' through Coalesce; for example a maximum of 41 gives 42.
        Dim folio = CInt(Ejecuta("Select Coalesce(Max(Folio),0) From ServiciosContrato")) + 1
        ' The folio as text becomes Movimiento, which links this contract to its machine row
        ' below; @p4 sets both FechaContrato and Fum to today.
        Ejecuta("Insert Into ServiciosContrato (Movimiento, Id_Empresa, Folio, Id_Cliente, Contrato, FechaContrato, Concepto, Estatus, Id_Usuario, Fum) Values (@p0, '01', @p1, @p2, @p3, @p4, 'PRUEBA', 'ACTIVO', 'ADMIN', @p4)", CStr(folio), folio, idCliente, contrato, Date.Today)
        Ejecuta("Insert Into ServiciosContratoMaq (Movimiento, Id_Maquinaria, Estatus, Id_Usuario, Fum) Values (@p0, @p1, 'Activo', 'ADMIN', @p2)", CStr(folio), idMaquina, Date.Today)
        Return contrato
    End Function

    <Fact>
    Public Sub UnaInspeccionDiariaSeRegistraSeModificaSeImprimeYSeCancela()
        Dim idCliente = ClienteNuevo()
        Dim idMaquina = MaquinaNueva(idCliente)
        Dim idEmpleado = EmpleadoNuevo()
        Dim contrato = ContratoNuevo(idCliente, idMaquina)

        ' Registered, with the contract picked in frmSelContrato
        EnPantalla(Sub()
                       Dim frm = Abrir(Of dalneZa.FrmInspeccionDiaria)("FrmInspeccionDiaria")
                       Clic(frm, "CmdNuevo")
                       ' The selector's answer is queued before Button1 opens it; it filters by
                       ' the contract text and accepts the first row found.
                       Contesta(Sub(f)
                                            Dim sel = CType(f, dalneZa.frmSelContrato)
                                            sel.txtFiltro.Text = contrato
                                            Clic(sel, "cmdRefrescar")
                                            sel.Grid.CurrentCell = sel.Grid.Rows(0).Cells(0)
                                            Clic(sel, "cmdAceptar")
                                        End Sub)
                       ' Button1 opens frmSelContrato and returns only after the queued answer
                       ' accepts a contract.
                       frm.Button1.PerformClick()
                       frm.TxtId_Cliente.Text = idCliente
                       frm.TxtIdMaquinaria.Text = CStr(idMaquina)
                       frm.txtIDEmpleado.Text = CStr(idEmpleado)
                       frm.TxtInicio.Text = "08:00"
                       frm.TxtFin.Text = "17:00"
                       frm.txtExtrasInicio.Text = "17:00"
                       frm.txtExtrasFin.Text = "19:00"
                       frm.txtExtrasTotal.Text = "2"
                       frm.txtHoras.Text = "1250"
                       ' After saving, NivelesAceite is 1 but Frenos is 0, so this box does not
                       ' tick the brakes.
                       frm.ChkTodasDiaria.Checked = True
                       frm.txtMttoCorrectivo.Text = "CAMBIO DE MANGUERA"
                       Clic(frm, "CmdAceptar")
                   End Sub)
        ' Max(id) among this contract's inspections is the one just saved.
        Dim id = CInt(Ejecuta("Select Max(id) From ServiciosContratoInspeccion Where Contrato = @p0", contrato))
        Assert.Equal(idMaquina, CInt(Ejecuta("Select Id_Maquinaria From ServiciosContratoInspeccion Where id = @p0", id)))
        Assert.Equal(1, CInt(Ejecuta("Select NivelesAceite From ServiciosContratoInspeccion Where id = @p0", id)))
        Assert.Equal(0, CInt(Ejecuta("Select Frenos From ServiciosContratoInspeccion Where id = @p0", id)))

        ' Found by its contract and modified
        EnPantalla(Sub()
                       Dim frm = Application.OpenForms.OfType(Of dalneZa.FrmInspeccionDiaria).Last
                       frm.TxtContratoFiltro.Text = contrato
                       Clic(frm, "CmdRefrescar")
                       ' After filtering by contract, row 0 is the saved inspection, and Modificar
                       ' loads it for editing.
                       frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                       Clic(frm, "CmdModificar")
                       frm.txtHoras.Text = "1260"
                       frm.ChkFrenos.Checked = True
                       Clic(frm, "CmdAceptar")
                   End Sub)
        ' Horas is read back as Decimal, so 1260 is compared as 1260D.
        Assert.Equal(1260D, CDec(Ejecuta("Select Horas From ServiciosContratoInspeccion Where id = @p0", id)))
        Assert.Equal(1, CInt(Ejecuta("Select Frenos From ServiciosContratoInspeccion Where id = @p0", id)))

        ' Printed with its row
        Dim impreso = EnPantalla(Function()
                                     Dim frm = Application.OpenForms.OfType(Of dalneZa.FrmInspeccionDiaria).Last
                                     frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                                     Clic(frm, "CmdReporte")
                                     Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                     ' The report data is taken before the viewer is closed, then
                                     ' checked outside EnPantalla.
                                     Dim datos = frm.Reporte.Data
                                     visor.Close()
                                     Return datos
                                 End Function)
        Assert.Equal(1, impreso.Rows.Count)
        Assert.Equal(contrato, impreso.Rows(0)("Contrato"))
        Assert.Equal("CAMBIO DE MANGUERA", impreso.Rows(0)("MtoCorrectivo"))

        ' Cancelled
        EnPantalla(Sub()
                       Dim frm = Application.OpenForms.OfType(Of dalneZa.FrmInspeccionDiaria).Last
                       ' The inspection is selected again, and CmdEliminar removes its row from
                       ' ServiciosContratoInspeccion.
                       frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells(0)
                       Clic(frm, "CmdEliminar")
                       frm.Close()
                   End Sub)
        Assert.Equal(0, CInt(Ejecuta("Select Count(*) From ServiciosContratoInspeccion Where id = @p0", id)))
    End Sub

    <Fact>
    Public Sub UnaInspeccionNuevaEmpiezaSinLosDatosDeLaAnterior()
        Dim quedan = EnPantalla(Function()
                                    Dim frm = Abrir(Of dalneZa.FrmInspeccionDiaria)("FrmInspeccionDiaria")
                                    Clic(frm, "CmdNuevo")
                                    frm.txtExtrasInicio.Text = "18:00"
                                    frm.txtExtrasTotal.Text = "3"
                                    frm.txtMttoCorrectivo.Text = "NOTA ANTERIOR"
                                    Clic(frm, "CmdCancela")
                                    Clic(frm, "CmdNuevo")
                                    ' The three texts are joined, so the result is empty only if
                                    ' every field typed before Cancela was cleared by the new
                                    ' CmdNuevo.
                                    Dim texto = frm.txtExtrasInicio.Text & frm.txtExtrasTotal.Text & frm.txtMttoCorrectivo.Text
                                    frm.Close()
                                    Return texto
                                End Function)
        Assert.Equal("", quedan)
    End Sub

    <Fact>
    Public Sub ElSelectorDeContratoNoDevuelveNadaAlCancelar()
        Dim contrato = EnPantalla(Function()
                                      ' Setting the global to a known value first lets the test
                                      ' tell an empty result from a value carried over from an
                                      ' earlier pick.
                                      dalneZa.NetVariables.Glb_Contrato = "ANTERIOR"
                                      Dim frm = Abrir(Of dalneZa.FrmInspeccionDiaria)("FrmInspeccionDiaria")
                                      Clic(frm, "CmdNuevo")
                                      ' The selector is cancelled instead of accepted, so
                                      ' txtContrato must stay empty.
                                      Contesta(Sub(f) Clic(f, "cmdCancelar"))
                                      frm.Button1.PerformClick()
                                      Dim texto = frm.txtContrato.Text
                                      frm.Close()
                                      Return texto
                                  End Function)
        Assert.Equal("", contrato)
    End Sub
#End Region
End Class
