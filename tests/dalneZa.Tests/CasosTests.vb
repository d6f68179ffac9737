Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Cases (frmAbcCasos, frmAltaCasos, frmRegistrarLlamadaCaso, frmRegistrarComentarioCaso,
''' frmCerrarCasoCRM): each job through the screen's own handlers, then the rules they rest on.
''' </summary>
Public Class CasosTests

#Region "Ayudas"
    ''' <summary>
    ''' Seeded from a fresh Guid so that each run draws different client ids; it is shared by tests
    ''' that may run in parallel, hence the SyncLock around its use in NuevoCliente.
    ''' </summary>
    Private Shared ReadOnly Azar As New Random(Guid.NewGuid.GetHashCode)

    ''' <summary>Calls a handler of the screen, as its button or grid does.</summary>
    Friend Shared Sub Llama(ByVal frm As Object, ByVal metodo As String, Optional ByVal e As EventArgs = Nothing)
        ' Looks the handler up by name, public or not, and calls it with a Nothing sender and the
        ' given arguments or EventArgs.Empty, so the target must take exactly two parameters; a
        ' misspelled name leaves GetMethod with Nothing and the call fails with
        ' NullReferenceException.
        frm.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(frm, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>A numeric client id of the test's own (the case screens take numeric ids).</summary>
    Friend Shared Function NuevoCliente() As String
        Dim cliente As String
        SyncLock Azar
            ' Always six digits beginning with 9: a draw of 42 gives "900042", and since Next
            ' excludes its upper bound the largest is "999998".
            cliente = "9" & Azar.Next(0, 99999).ToString("00000")
        End SyncLock
        ' Deleting first means a client left by an earlier run under the same id is replaced
        ' rather than added a second time.
        Ejecuta("Delete From Clientes Where Id_Cliente = @p0", cliente)
        Ejecuta("Insert Into Clientes (Id_Cliente, Nombre, Estatus) Values (@p0, @p1, 'NORMAL')", cliente, "CLIENTE CASOS " & cliente)
        Return cliente
    End Function

    ''' <summary>
    ''' A case of the client entered as the workshop does (numbered Max + 1); with a service, a
    ''' reception of a machine of its own and a parts order of it. Returns {caso, movimiento}.
    ''' </summary>
    Friend Shared Function NuevoCaso(ByVal cliente As String, ByVal tipo As String, ByVal estatus As String, ByVal conServicio As Boolean) As Object()
        ' Every name made below carries this key, so each lookup by name (Max of the id where the
        ' name matches) finds only the rows this call inserted.
        Dim clave = Unico("")
        Dim asunto = "CASO DE PRUEBA " & clave & " " & cliente
        Dim movimiento As String = ""
        Dim folio As Integer = 0
        If conServicio Then
            Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", "TRACTOR " & clave)
            ' The key makes the name unique, so Max of the id by that name is the row just
            ' inserted; the marca and modelo lookups below work the same way.
            Dim tipoMaq = CInt(Valor("Select Max(Id_TipoMaquinaria) From TipoMaquinaria Where TipoMaquinaria = @p0", "TRACTOR " & clave))
            Ejecuta("Insert Into Marcas (Marca) Values (@p0)", "MARCA " & clave)
            Dim marca = CInt(Valor("Select Max(Id_Marca) From Marcas Where Marca = @p0", "MARCA " & clave))
            Ejecuta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Id_usuario, Fum) Values (@p0, @p1, @p2, 1, getdate())", tipoMaq, marca, "MOD " & clave)
            Dim modelo = CInt(Valor("Select Max(Id_Modelo) From ModeloMaquinaria Where Modelo = @p0", "MOD " & clave))
            Ejecuta("Insert Into Maquinaria (Id_Cliente, Serie, Id_Marca, Id_Modelo, FechaAlta, Fum, Id_Usuario) Values (@p0, @p1, @p2, @p3, getdate(), getdate(), 1)", cliente, "S" & clave, marca, modelo)
            Dim maquina = CInt(Valor("Select Max(Id_Maquinaria) From Maquinaria Where Serie = @p0", "S" & clave))
            ' Numbered as the workshop numbers its receptions.
            folio = CInt(Valor("Select Coalesce(Max(Folio),0) + 1 From RecepcionMaquinaria"))
            movimiento = "ST" & folio.ToString("00000000")
            ' The mechanic is the lowest employee id, so the seed needs at least one employee.
            Dim mecanico = CInt(Valor("Select Min(Id_Empleado) From Nom_Empleados"))
            ' Date.Now in @p2 fills the reception, commitment and Fum dates, and the seed's
            ' company '01', branches '02' and '03' and user ADMIN fill the rest.
            Ejecuta("Insert Into RecepcionMaquinaria (Folio, Movimiento, Estatus, TipoServicio, FechaRecepcion, Id_Maquinaria, Concepto, Id_Empleado, Id_Empresa, Id_Sucursal_Taller, Id_Sucursal_Proveedor, Id_Usuario_Recibio, FechaCompromiso, Id_Usuario, Fum) " &
                    "Values (@p0, @p1, 'SERVICIO', 'FACTURABLE', @p2, @p3, 'SERVICIO 500 HORAS', @p4, " &
                    "(Select Id From Gob_Empresas Where Id_Empresa = '01'), (Select Id From Gob_Sucursales Where Id_Sucursal = '02'), (Select Id From Gob_Sucursales Where Id_Sucursal = '03'), " &
                    "(Select Id From Gob_Usuarios Where Usuario = 'ADMIN'), @p2, (Select Id From Gob_Usuarios Where Usuario = 'ADMIN'), @p2)", folio, movimiento, Date.Now, maquina, mecanico)
            ' The order number is the folio padded to nine digits, so folio 42 gives
            ' "PZ000000042", and the order points to the reception through its movement.
            Dim pedido = "PZ" & Math.Abs(folio).ToString("000000000")
            Ejecuta("Insert Into PedidosTaller (Pedido, Id_Empresa, Id_Sucursal, Movimiento, Tipo, Folio, Fecha, Estatus) Values (@p0, '01', '02', @p1, 'TALLER', 0, @p2, 'ACTUALIZAD')", pedido, movimiento, Date.Now)
            ' One line of 2 units: cost 150 makes ImporteCosto 300 and price 300 makes 600;
            ' FACT-1, COT-1 and FIL-ACE-01 are what the report test later expects to see.
            Ejecuta("Insert Into PedidosTallerDet (Id_Empresa, Pedido, Renglon, Articulo, Descripcion, Costo, PrecioVenta, ImporteCosto, ImportePrecioVenta, Iva, Pedida, Estatus, Factura, Cotizacion) " &
                    "Values ('01', @p0, 1, 'FIL-ACE-01', 'FILTRO DE ACEITE', 150, 300, 300, 600, 16, 2, 'ACTUALIZAD', 'FACT-1', 'COT-1')", pedido)
        End If
        ' Numbering and insert are one statement: an aggregate with no Group By yields one row
        ' even on an empty Casos, so the first case is 1. Without a service, movimiento is "" and
        ' folio is 0.
        Ejecuta("Insert Into Casos (Caso, FechaCreacion, Id_Cliente, ServicioTaller, id_FolioServicio, TipoCaso, EstatusCaso, Prioridad, Descripcion, AsignadoA, Genera, Fum, Id_Usuario) " &
                "Select Coalesce(Max(Caso),0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, 'ALTA', @p6, " &
                "(Select Id From Gob_Usuarios Where Usuario = 'SUPERVISOR'), (Select Id From Gob_Usuarios Where Usuario = 'ADMIN'), @p0, 'ADMIN' From Casos",
                Date.Now, cliente, movimiento, folio, tipo, estatus, asunto)
        ' The description holds the unique key and the client, so exactly one case matches and its
        ' number is read back.
        Dim caso = CInt(Valor("Select Caso From Casos Where Descripcion = @p0", asunto))
        ' The reception carries its case, as the workshop's insert does.
        Ejecuta("Update RecepcionMaquinaria Set Caso = @p0 Where Movimiento = @p1", caso, movimiento)
        ' Index 0 holds the case number as an Integer and index 1 the reception's movement, which
        ' is "" when no service was made.
        Return New Object() {caso, movimiento}
    End Function

    ''' <summary>Opens the cases screen from the main window, lists the client's cases (all, with no client) and selects the case.</summary>
    Friend Shared Function ListaDelCliente(ByVal cliente As String, ByVal caso As Integer) As dalneZa.frmAbcCasos
        ' Checking every status lists closed cases too, which the tests on FINALIZADO and
        ' CANCELADO cases need.
        Dim frm = Abrir(Of dalneZa.frmAbcCasos)("frmAbcCasos")
        frm.TxtIdClienteConsulta.Text = cliente
        frm.chkEstatusTodos.Checked = True
        Llama(frm, "CmdRefrescar_Click")
        ' Matching is done on the text of the folio column; if no row matches, the current cell
        ' stays where the refresh left it.
        For Each r As DataGridViewRow In frm.Grid.Rows
            If CStr(r.Cells("ColFolio").Value) = CStr(caso) Then frm.Grid.CurrentCell = r.Cells("ColFolio")
        Next
        Return frm
    End Function

    ''' <summary>
    ''' A message the SMTP server kept: its headers and its body decoded (UTF-8 bodies travel in
    ''' base64 or quoted-printable).
    ''' </summary>
    Friend Shared Function LeeCorreo(ByVal archivo As String) As String
        ' CRLF is turned into LF first, so the split at the first blank line works whichever line
        ' ending the server wrote.
        Dim texto = File.ReadAllText(archivo).Replace(vbCrLf, vbLf)
        Dim corte = texto.IndexOf(vbLf & vbLf)
        If corte < 0 Then Return texto
        Dim encabezado = texto.Substring(0, corte)
        ' Adding 2 skips the two line feeds that mark the blank line.
        Dim cuerpo = texto.Substring(corte + 2)
        ' Any mention of base64 anywhere in the headers decodes the whole body with whitespace
        ' removed; if the body is not valid base64, the FormatException leaves it as it was.
        If encabezado.IndexOf("base64", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Try
                cuerpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(String.Concat(cuerpo.Where(Function(c) Not Char.IsWhiteSpace(c)))))
            Catch ex As FormatException
            End Try
        Else
            ' Otherwise only two quoted-printable forms are undone: soft breaks ("supervisor="
            ' plus a line feed plus "@..." joins into one word) and "=3D" back to "="; other =XX
            ' escapes stay encoded, so the checks look for plain ASCII text.
            cuerpo = cuerpo.Replace("=" & vbLf, "").Replace("=3D", "=")
        End If
        Return encabezado & vbLf & vbLf & cuerpo
    End Function

    ''' <summary>Answers the status dialog: checks the option and saves.</summary>
    Private Shared Sub CambiaEstatus(ByVal estatus As String)
        ' The answer is only queued, so it must be queued before the click that opens the status
        ' dialog. The option is the first child of gpEstatus whose text equals estatus exactly,
        ' and First throws if there is none.
        Dialogos.Enqueue(Sub(f)
                             Dim d = CType(f, dalneZa.frmCerrarCasoCRM)
                             CType(d.Controls.Find("gpEstatus", True)(0).Controls.Cast(Of Control).First(Function(c) c.Text = estatus), RadioButton).Checked = True
                             Llama(d, "cmdAceptar_Click")
                         End Sub)
    End Sub
#End Region

    <Fact>
    Public Sub UnCasoNuevoSeRegistraYSuCorreoLlegaAlAsignado()
        ' A client of the seed, picked through the client search
        Dim cliente = "000001"
        Dim asunto = "REVISAR RUIDO EN TRANSMISION " & Unico("")
        Dim supervisor = CInt(Valor("Select Id From Gob_Usuarios Where Usuario = 'SUPERVISOR'"))
        ' The count before the run lets the test check later that a new message was added, not
        ' just that an old one matches.
        Dim antes = If(Directory.Exists("/tmp/dalneza-correo/new"), Directory.GetFiles("/tmp/dalneza-correo/new").Length, 0)
        EnPantalla(Sub()
                       Principal()
                       ' Cleared so that the success message checked below can only come from this
                       ' run.
                       Mensajes.Clear()
                       Dim frm = dalneZa.My.MyProject.Forms.frmAltaCasos
                       frm.Show()
                       ' Queued before the search button is clicked, so the client picker finds
                       ' its answer when it opens.
                       Dialogos.Enqueue(Sub(f)
                                            Dim d = CType(f, dalneZa.frmSelCliente)
                                            d.txtFiltro.Text = "AGRICOLA EL PORVENIR"
                                            Llama(d, "cmdRefrescar_Click")
                                            Llama(d, "cmdAceptar_Click")
                                        End Sub)
                       Llama(frm, "BtnBuscaCliente_Click")
                       ' The next focus change keeps the id the search put back
                       Llama(frm, "TxtIdCliente_LostFocus")
                       frm.CmbTipoCaso.Text = "PROBLEMA"
                       frm.CmbOrigen.Text = "TELEFONO"
                       frm.CmbPrioridad.Text = "ALTA"
                       frm.TxtDescripcion.Text = asunto
                       ' The combo is set by the user's id, not by the name it shows.
                       frm.CmbUsuarioAsignado.SelectedValue = supervisor
                       frm.ChkEnviarCorreo.Checked = True
                       Llama(frm, "cmdAceptar_Click")
                   End Sub)
        ' Description and client together pick out only this run's case, whose number is assigned
        ' inside the screen.
        Dim caso = Consulta("Select TipoCaso, EstatusCaso, Prioridad, AsignadoA, Genera, Id_Usuario From Casos Where Descripcion = @p0 And Id_Cliente = @p1", asunto, cliente)
        Assert.Equal(1, caso.Rows.Count)
        Assert.Equal("PROBLEMA", CStr(caso.Rows(0)("TipoCaso")))
        Assert.Equal("ACTIVO", CStr(caso.Rows(0)("EstatusCaso")))
        Assert.Equal(supervisor, CInt(caso.Rows(0)("AsignadoA")))
        Assert.Equal(CInt(Valor("Select Id From Gob_Usuarios Where Usuario = 'ADMIN'")), CInt(caso.Rows(0)("Genera")))
        Assert.Contains(Mensajes, Function(m) m.Contains("Se Envio Correctamente"))
        ' The SMTP server kept the message: to the assigned user, with the case's subject in its body.
        Dim correo As String = Nothing
        ' The message can land in the folder after the handler returns, so the folder is polled up
        ' to 50 times 100 ms, about five seconds.
        For i = 1 To 50
            correo = Directory.GetFiles("/tmp/dalneza-correo/new").Select(Function(a) LeeCorreo(a)).FirstOrDefault(Function(t) t.Contains(asunto))
            If correo IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(correo)
        Assert.True(Directory.GetFiles("/tmp/dalneza-correo/new").Length > antes)
        ' The assigned user's address and the creating user's address must both appear in the
        ' message.
        Assert.Contains("supervisor@dalneza.local", correo)
        Assert.Contains("admin@dalneza.local", correo)
    End Sub

    <Fact>
    Public Sub LaListaDeCasosSeFiltraPorClienteYMuestraSuTipo()
        Dim cliente = NuevoCliente()
        Dim caso = CInt(NuevoCaso(cliente, "INFORMACION", "ACTIVO", False)(0))
        ' A case of a second client, which the filter must leave out.
        Dim otro = CInt(NuevoCaso(NuevoCliente(), "INFORMACION", "ACTIVO", False)(0))
        Dim filas = EnPantalla(Function()
                                   Dim frm = ListaDelCliente(cliente, caso)
                                   ' Rows with an empty folio drop out, since CStr of a Nothing
                                   ' cell gives "", and each remaining row becomes "folio|type".
                                   Dim r = frm.Grid.Rows.Cast(Of DataGridViewRow).Where(Function(x) CStr(x.Cells("ColFolio").Value) <> "").
                                       Select(Function(x) CStr(x.Cells("ColFolio").Value) & "|" & CStr(x.Cells("ColTipo").Value)).ToList
                                   frm.Dispose()
                                   Return r
                               End Function)
        ' The list must be exactly the one case, so the other client's case and any extra row fail
        ' it.
        Assert.Equal(New List(Of String) From {caso & "|INFORMACION"}, filas)
        Assert.DoesNotContain(otro & "|INFORMACION", filas)
    End Sub

    <Fact>
    Public Sub UnaLlamadaSeRegistraConSuContacto()
        Dim cliente = NuevoCliente()
        Dim caso = CInt(NuevoCaso(cliente, "PROBLEMA", "ACTIVO", False)(0))
        ' A contact of the client is tied to it by CliPro 'CLI' and Codigo equal to the client id.
        Ejecuta("Insert Into Contactos (CliPro, Codigo, Nombre) Values ('CLI', @p0, @p1)", cliente, "CONTACTO " & cliente)
        Dim contacto = CInt(Valor("Select Max(Id_Contacto) From Contactos Where Codigo = @p0", cliente))
        Dim grid = EnPantalla(Function()
                                  Principal()
                                  Dim frm = dalneZa.My.MyProject.Forms.frmRegistrarLlamadaCaso
                                  ' The case and client are set before Show, and the contact only
                                  ' after it.
                                  frm.txtFolioCaso.Text = CStr(caso)
                                  frm.txtIdCliente.Text = cliente
                                  frm.Show()
                                  frm.TxtIdContacto.Text = CStr(contacto)
                                  ' The focus-change handler resolves the contact id typed in.
                                  Llama(frm, "TxtIdContacto_LostFocus")
                                  frm.CmbTipoLlamada.Text = "LLAMADA ENTRANTE"
                                  frm.TxtDescripcion.Text = "EL CLIENTE PREGUNTA POR SU EQUIPO"
                                  ' Button1_Click is the screen's save.
                                  Llama(frm, "Button1_Click")
                                  ' The case's detail lists the call under its columns
                                  Dim abc = ListaDelCliente(cliente, caso)
                                  abc.VerDetalle()
                                  ' The new case has no other activity, so the call is the first
                                  ' row.
                                  Dim fila = abc.GridActividades.Rows(0)
                                  Dim valores = {CStr(fila.Cells("ColTipoLlamada").Value), CStr(fila.Cells("ColPrioridadActividad").Value), CStr(fila.Cells("ColDescripcionActividad").Value), CStr(fila.Cells("ColRegistradaPor").Value)}
                                  ' Each activity row also carries an image for its type.
                                  Dim conImagen = TypeOf fila.Cells("ColTipoImagen").Value Is System.Drawing.Image
                                  abc.Dispose()
                                  Return New Object() {valores, conImagen}
                              End Function)
        Dim llamada = Consulta("Select Tipo, Id_Contacto, Observaciones, Id_Usuario From Casos_Llamadas Where Caso = @p0", caso)
        Assert.Equal(1, llamada.Rows.Count)
        Assert.Equal("LLAMADA ENTRANTE", CStr(llamada.Rows(0)("Tipo")))
        Assert.Equal(contacto, CInt(llamada.Rows(0)("Id_Contacto")))
        ' The grid shows the contact's name rather than its id, and the logged-in user ADMIN as
        ' the one who registered it.
        Assert.Equal(New String() {"LLAMADA ENTRANTE", "CONTACTO " & cliente, "EL CLIENTE PREGUNTA POR SU EQUIPO", "ADMIN"}, CType(grid(0), String()))
        Assert.True(CBool(grid(1)))
    End Sub

    <Fact>
    Public Sub UnComentarioSeRegistraYCambiaElEstatusDelServicio()
        Dim cliente = NuevoCliente()
        ' A workshop case with a reception, so the comment can change the reception's status.
        Dim datos = NuevoCaso(cliente, "SERVICIO TALLER", "ACTIVO", True)
        Dim caso = CInt(datos(0))
        Dim comentarios = EnPantalla(Function()
                                         Dim abc = ListaDelCliente(cliente, caso)
                                         abc.VerDetalle()
                                         ' Queued before the button that opens the comment dialog;
                                         ' choosing Detenido there sets the status of the service.
                                         Dialogos.Enqueue(Sub(f)
                                                              Dim d = CType(f, dalneZa.frmRegistrarComentarioCaso)
                                                              d.TxtDescripcion.Text = "SE ESPERA REFACCION DEL PROVEEDOR"
                                                              d.OptDetenido.Checked = True
                                                              Llama(d, "btnAgregar_Click")
                                                          End Sub)
                                         Llama(abc, "BtnRegistraComentario_Click")
                                         ' The comment text is read from the fourth column by
                                         ' index.
                                         Dim n = abc.GridComentarios.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToList
                                         abc.Dispose()
                                         Return n
                                     End Function)
        Assert.Equal("SE ESPERA REFACCION DEL PROVEEDOR", CStr(Valor("Select Observacion From Casos_Observaciones Where Caso = @p0", caso)))
        ' datos(1) is the movement of the reception that NuevoCaso linked to the case.
        Assert.Equal("DETENIDO", CStr(Valor("Select Estatus From RecepcionMaquinaria Where Movimiento = @p0", datos(1))))
        ' The comments tab is the one refreshed after the dialog
        Assert.Contains("SE ESPERA REFACCION DEL PROVEEDOR", comentarios)
    End Sub

    <Fact>
    Public Sub ElCasoCambiaDeEstatusYDespuesSeCierra()
        Dim cliente = NuevoCliente()
        Dim caso = CInt(NuevoCaso(cliente, "PROBLEMA", "ACTIVO", False)(0))
        Dim estatus = EnPantalla(Function()
                                     Dim frm = ListaDelCliente(cliente, caso)
                                     ' Queued before the modify click, which opens the status
                                     ' dialog.
                                     CambiaEstatus("DETENIDO")
                                     Llama(frm, "BtnModificarCaso_Click")
                                     ' The list row must show the new status right after the
                                     ' dialog closes.
                                     Dim enGrid = CStr(frm.Grid.CurrentRow.Cells("ColEstatus").Value)
                                     ' A click on the case's button shows its detail page
                                     Llama(frm, "Grid_CellContentClick", New DataGridViewCellEventArgs(0, frm.Grid.CurrentCell.RowIndex))
                                     ' The detail page counts as shown only if it is selected,
                                     ' visible and loaded with this case's folio.
                                     Dim detalle = frm.SSTab.SelectedTab Is frm.TabDetalles AndAlso frm.TabDetalles.Visible AndAlso frm.TxtFolioCaso.Text.Trim = CStr(caso)
                                     CambiaEstatus("FINALIZADO")
                                     Llama(frm, "BtnConcluirCaso_Click")
                                     ' Regresar shows the list again
                                     Llama(frm, "cmdRegresar_Click")
                                     Dim lista = frm.SSTab.SelectedTab Is frm.TabIndice AndAlso frm.TabIndice.Visible
                                     frm.Dispose()
                                     Return New Object() {enGrid, detalle, lista}
                                 End Function)
        Assert.Equal("DETENIDO", CStr(estatus(0)))
        Assert.True(CBool(estatus(1)))
        Assert.True(CBool(estatus(2)))
        ' The database holds the status given at closing, not the earlier DETENIDO.
        Assert.Equal("FINALIZADO", CStr(Valor("Select EstatusCaso From Casos Where Caso = @p0", caso)))
    End Sub

    <Fact>
    Public Sub UnCasoCerradoNoCambiaSinLaClaveDeSupervisor()
        Dim cliente = NuevoCliente()
        ' Created already closed, so modifying it asks for a supervisor's key.
        Dim caso = CInt(NuevoCaso(cliente, "PROBLEMA", "FINALIZADO", False)(0))
        EnPantalla(Sub()
                       Mensajes.Clear()
                       Dim frm = ListaDelCliente(cliente, caso)
                       ' The supervisor dialog is closed without a key (the harness cancels it)
                       Llama(frm, "BtnModificarCaso_Click")
                       frm.Dispose()
                   End Sub)
        ' Both the warning on the status and the refusal must have been shown, and the status is
        ' left unchanged.
        Assert.Contains(Mensajes, Function(m) m.Contains("no presenta un estatus de ('ACTIVO','DETENIDO')"))
        Assert.Contains(Mensajes, Function(m) m.Contains("No Tienes Permiso"))
        Assert.Equal("FINALIZADO", CStr(Valor("Select EstatusCaso From Casos Where Caso = @p0", caso)))
    End Sub

    <Fact>
    Public Sub UnCasoCerradoSeReactivaConLaClaveDeSupervisor()
        Dim cliente = NuevoCliente()
        Dim caso = CInt(NuevoCaso(cliente, "PROBLEMA", "CANCELADO", False)(0))
        Dim enGrid = EnPantalla(Function()
                                    Dim frm = ListaDelCliente(cliente, caso)
                                    ' Two answers are queued in the order the dialogs open: first
                                    ' the supervisor's key, then the new status.
                                    Dialogos.Enqueue(Sub(f)
                                                         Dim d = CType(f, dalneZa.frmSupervisor)
                                                         d.txtUsuario.Text = "SUPERVISOR"
                                                         ' This user and password must be a supervisor in the
                                                         ' seed.
                                                         d.txtPassword.Text = "super"
                                                         Llama(d, "cmdAceptar_Click")
                                                     End Sub)
                                    CambiaEstatus("ACTIVO")
                                    Llama(frm, "BtnModificarCaso_Click")
                                    ' The row must show ACTIVO, so the list was refreshed after
                                    ' the change.
                                    Dim e = CStr(frm.Grid.CurrentRow.Cells("ColEstatus").Value)
                                    frm.Dispose()
                                    Return e
                                End Function)
        Assert.Equal("ACTIVO", enGrid)
        Assert.Equal("ACTIVO", CStr(Valor("Select EstatusCaso From Casos Where Caso = @p0", caso)))
    End Sub

    <Fact>
    Public Sub LosReportesDelServicioDelCasoMuestranSusRenglones()
        Dim cliente = NuevoCliente()
        Dim datos = NuevoCaso(cliente, "SERVICIO TALLER", "ACTIVO", True)
        Dim caso = CInt(datos(0))
        ' A machine of its own for the reception made on screen below.
        Dim maquina = TallerTests.MaquinaConCheckList()
        ' A workshop case whose reception is not there
        Dim sinRecepcion = CInt(NuevoCaso(cliente, "SERVICIO TALLER", "ACTIVO", False)(0))
        ' ... and assigned to a user who is no longer there
        Ejecuta("Update Casos Set AsignadoA = 0 Where Caso = @p0", sinRecepcion)
        Dim movimiento As String = Nothing
        Dim tablas = EnPantalla(Function()
                                    ' A reception opens the case of its service
                                    Dim taller = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                    ' The reception made on screen opens a case of its own, and
                                    ' its movement is kept to find that case's row.
                                    movimiento = TallerTests.RecibeMaquina(taller, maquina)
                                    taller.Dispose()
                                    ' Cleared here so the final Assert.Empty covers only the
                                    ' report steps.
                                    Mensajes.Clear()
                                    ' The whole list
                                    Dim frm = ListaDelCliente("", caso)
                                    Llama(frm, "CmdResumidoServicio_Click")
                                    ' Lets the report window open and bind its data before its
                                    ' grid is read.
                                    Application.DoEvents()
                                    ' Copied so the rows stay readable after the report windows
                                    ' are closed below.
                                    Dim resumido = CType(Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last.Visor.Grid.DataSource, DataTable).Copy
                                    frm.VerDetalle()
                                    Llama(frm, "btnRptServicio_Click")
                                    Application.DoEvents()
                                    Dim movimientos = CType(Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last.Visor.Grid.DataSource, DataTable)
                                    ' A service folio that is not a number matches no case: no report opens
                                    Dim visores = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Count
                                    ' Index 1 filters by service folio; "AB" is not a number, so
                                    ' no case matches.
                                    frm.CboFiltrar.SelectedIndex = 1
                                    frm.TxtFiltro.Text = "AB"
                                    Llama(frm, "CmdResumidoServicio_Click")
                                    Application.DoEvents()
                                    Assert.Equal(visores, Application.OpenForms.OfType(Of dalneZa.FrmReporte).Count)
                                    ' ToList takes a snapshot first, since closing a form removes
                                    ' it from OpenForms while the loop runs.
                                    For Each v In Application.OpenForms.OfType(Of dalneZa.FrmReporte).ToList
                                        v.Close()
                                    Next
                                    frm.Dispose()
                                    Return New DataTable() {resumido, movimientos}
                                End Function)
        Assert.Empty(Mensajes)
        ' Single also checks that each case appears in exactly one row of the summary.
        Dim fila = tablas(0).Rows.Cast(Of DataRow).Single(Function(r) CStr(r("FolioCaso")) = CStr(caso))
        Assert.Equal(CStr(datos(1)), CStr(fila("ServicioTaller")))
        Assert.Equal("FACT-1", CStr(fila("Factura")))
        Assert.Equal("COT-1", CStr(fila("Cotizacion")))
        Dim filaSinRecepcion = tablas(0).Rows.Cast(Of DataRow).Single(Function(r) CStr(r("FolioCaso")) = CStr(sinRecepcion))
        ' The case with no reception has an empty machine, and with AsignadoA at 0, an empty
        ' Responsable.
        Assert.Equal("", CStr(filaSinRecepcion("Id_Maquinaria")))
        Assert.Equal("", CStr(filaSinRecepcion("Responsable")))
        Dim recibido = tablas(0).Rows.Cast(Of DataRow).Single(Function(r) CStr(r("ServicioTaller")) = movimiento)
        ' The case opened by the reception has ADMIN, the logged-in user, as Responsable.
        Assert.Equal(CStr(Valor("Select Nombre From Gob_Usuarios Where Usuario = 'ADMIN'")), CStr(recibido("Responsable")))
        ' The service report lists only the order line made by NuevoCaso, tied back to its case.
        Assert.Equal(1, tablas(1).Rows.Count)
        Assert.Equal("FIL-ACE-01", CStr(tablas(1).Rows(0)("Articulo")))
        Assert.Equal(CStr(caso), CStr(tablas(1).Rows(0)("Caso")))
    End Sub
End Class
