Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' The shared dialogs and helpers, driven through the screens that call them: the client picker
''' (from the machinery movements screen), the supervisor approval (deleting a machinery type) and
''' the operation folios of a workshop order.
''' </summary>
Public Class ComunTests
    ''' <summary>
    ''' Searches the whole control tree of the form, nested containers included, and casts the first
    ''' match; a name that no longer exists makes the index throw, so a renamed control fails the
    ''' test right here.
    ''' </summary>
    Private Shared Function Control(Of T As System.Windows.Forms.Control)(ByVal f As Form, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' The screen opened from the menu; when an earlier test left it open, that one.
    ''' </summary>
    Private Shared Function Pantalla(Of T As Form)(ByVal nombre As String) As T
        ' Unlike Harness.Abrir, which closes and reopens, this reuses the most recently opened
        ' instance, so a test sees whatever state the previous one left behind.
        Dim abierta = Application.OpenForms.OfType(Of T).LastOrDefault
        If abierta IsNot Nothing Then Return abierta
        Return Abrir(Of T)(nombre)
    End Function

    ''' <summary>In the supervisor dialog, types the user and password and accepts.</summary>
    Private Shared Function Confirma(ByVal usuario As String, ByVal password As String) As Action(Of Form)
        ' Nothing happens when Confirma is called: the returned action is queued in Dialogos, and
        ' the harness timer runs it with the supervisor dialog once that dialog is showing
        ' modally.
        Return Sub(d)
                   Control(Of TextBox)(d, "txtUsuario").Text = usuario
                   Control(Of TextBox)(d, "txtPassword").Text = password
                   ' Clicked once the harness's timer tick is over, so the message box that may
                   ' follow is answered by the next tick.
                   d.BeginInvoke(New Action(Sub() Control(Of Button)(d, "cmdAceptar").PerformClick()))
               End Sub
    End Function

    ''' <summary>Opens the machinery types screen on a type of the test's own, ready to delete it.</summary>
    Private Shared Function PantallaEliminandoTipo(ByVal tipo As String) As Form
        Dim f = Pantalla(Of dalneZa.FrmTipoMaquinaria)("FrmTipoMaquinaria")
        ' A screen left in the middle of an operation by an earlier test is first cancelled, as a
        ' user does.
        Dim cancela = Control(Of Button)(f, "CmdCancela")
        If cancela.Enabled Then cancela.PerformClick()
        ' The filter is the test's unique type, so after the refresh row 0 is that type, and an
        ' empty grid makes Rows(0) throw. CmdEliminar only starts the deletion: each caller
        ' finishes it with the screen's CmdAceptar, which raises the supervisor dialog.
        Control(Of TextBox)(f, "TxtFiltro").Text = tipo
        Control(Of Button)(f, "CmdRefrescar").PerformClick()
        Dim grid = Control(Of DataGridView)(f, "Grid")
        grid.CurrentCell = grid.Rows(0).Cells(0)
        Control(Of Button)(f, "CmdEliminar").PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub ElClienteElegidoEnElSelectorLlegaALaPantalla()
        Dim clave = Unico("C")
        ' The client is written straight to the table with status NORMAL; the unique key is also
        ' in its name, so the picker's filter can match only this row.
        Ejecuta("Insert Into Clientes (Id_Cliente, Nombre, Estatus) Values (@p0, @p1, 'NORMAL')", clave, "CLIENTE DE PRUEBA " & clave)
        Dim resultado = EnPantalla(Function()
                                       Mensajes.Clear()
                                       Dim f = Pantalla(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria")
                                       ' The answer is queued before the click, because the click
                                       ' does not return until the picker closes; inside it the
                                       ' steps are posted once more with BeginInvoke, so they run
                                       ' on a later message than the one the harness hands the
                                       ' dialog over on.
                                       Dialogos.Enqueue(Sub(d) d.BeginInvoke(New Action(Sub()
                                                                                            Control(Of TextBox)(d, "txtFiltro").Text = clave
                                                                                            Control(Of Button)(d, "cmdRefrescar").PerformClick()
                                                                                            Dim grid = Control(Of DataGridView)(d, "Grid")
                                                                                            grid.CurrentCell = grid.Rows(0).Cells(0)
                                                                                            Control(Of Button)(d, "cmdAceptar").PerformClick()
                                                                                        End Sub)))
                                       Control(Of Button)(f, "cmdBuscaClienteFiltro").PerformClick()
                                       ' Read after the picker has closed, so these boxes hold
                                       ' what it wrote back to the movements screen.
                                       Return {Control(Of TextBox)(f, "txtId_ClienteFiltro").Text, Control(Of TextBox)(f, "txtClienteFiltro").Text}
                                   End Function)
        Assert.Empty(Mensajes)
        Assert.Equal(clave, resultado(0))
        ' The name is compared trimmed, so padding around the text shown does not fail it.
        Assert.Equal("CLIENTE DE PRUEBA " & clave, resultado(1).Trim)
    End Sub

    <Fact>
    Public Sub CancelarElSelectorDeClientesNoDejaCliente()
        Dim resultado = EnPantalla(Function()
                                       Dim f = Pantalla(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria")
                                       ' The picker is closed through its own cancel button rather
                                       ' than being left for the harness to cancel.
                                       Dialogos.Enqueue(Sub(d) d.BeginInvoke(New Action(Sub() Control(Of Button)(d, "cmdCancelar").PerformClick())))
                                       Control(Of Button)(f, "cmdBuscaClienteFiltro").PerformClick()
                                       Return Control(Of TextBox)(f, "txtId_ClienteFiltro").Text
                                   End Function)
        ' Cancelling is expected to leave the client id box empty.
        Assert.Equal("", resultado)
    End Sub

    <Fact>
    Public Sub ElSupervisorRechazaAUnUsuarioQueNoEsSupervisor()
        Dim tipo = Unico("TS")
        ' The type is inserted directly under the test's unique name, so the deletion aims at a
        ' row no other test uses.
        Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", tipo)
        Dim aprobado = EnPantalla(Function()
                                      Mensajes.Clear()
                                      Dim f = PantallaEliminandoTipo(tipo)
                                      ' ADMIN is a user of the program, but no supervisor.
                                      Dialogos.Enqueue(Confirma("ADMIN", "admin"))
                                      Control(Of Button)(f, "CmdAceptar").PerformClick()
                                      ' The verdict is read from this shared variable on the
                                      ' screens' thread after the dialog has closed; a refusal is
                                      ' expected to leave it at "NO".
                                      Return dalneZa.NetVariables.Supervisor
                                  End Function)
        Assert.Equal("NO", aprobado)
        Assert.Contains(Mensajes, Function(m) m.Contains("no es Supervisor"))
        Assert.Contains(Mensajes, Function(m) m.Contains("No Tienes Permiso"))
        ' A count of 1 shows that the refused deletion left the type in place.
        Assert.Equal(1, Consulta("Select Count(*) From TipoMaquinaria Where TipoMaquinaria = @p0", tipo).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ElSupervisorApruebaYElTipoSeElimina()
        Dim tipo = Unico("TA")
        Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", tipo)
        EnPantalla(Sub()
                       Mensajes.Clear()
                       Dim f = PantallaEliminandoTipo(tipo)
                       ' The seeded supervisor account, the same one the other test classes answer
                       ' with.
                       Dialogos.Enqueue(Confirma("SUPERVISOR", "super"))
                       Control(Of Button)(f, "CmdAceptar").PerformClick()
                   End Sub)
        Assert.DoesNotContain(Mensajes, Function(m) m.Contains("No Tienes Permiso"))
        ' A count of 0 shows that the approval let the deletion go through.
        Assert.Equal(0, Consulta("Select Count(*) From TipoMaquinaria Where TipoMaquinaria = @p0", tipo).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UnSupervisorSinElPermisoPedidoEsRechazado()
        Dim usuario = Unico("S")
        ' A user marked Autoriza = 'SI' whose only permission is OTRO_PERMISO, so only the missing
        ' permission can refuse him.
        Ejecuta("Insert Into Gob_Usuarios (Usuario, Nombre, Password, Autoriza) Values (@p0, @p0, 'clave', 'SI')", usuario)
        Ejecuta("Insert Into Gob_PermisosUsuario (Usuario, Permiso) Values (@p0, 'OTRO_PERMISO')", usuario)
        Dim aprobado = EnPantalla(Function()
                                      Mensajes.Clear()
                                      Dialogos.Enqueue(Confirma(usuario, "clave"))
                                      ' The dialog is opened directly from its default instance
                                      ' instead of from a screen. The permission it asks for is
                                      ' set in its box before ShowDialog, and the answer is queued
                                      ' first because ShowDialog blocks.
                                      Dim dialogo = dalneZa.My.MyProject.Forms.frmSupervisor
                                      Control(Of TextBox)(dialogo, "txtPermisoAutorizacion").Text = "ELIMINAR_SERVICIO"
                                      dialogo.ShowDialog()
                                      Return dalneZa.NetVariables.Supervisor
                                  End Function)
        Assert.Equal("NO", aprobado)
        ' The refusal message is expected to name the permission that was asked for.
        Assert.Contains(Mensajes, Function(m) m.Contains("ELIMINAR_SERVICIO"))
    End Sub

    <Fact>
    Public Sub LaOperacionDaFoliosSucesivos()
        ' As FrmServicioTaller.InsertaPedido asks for the folio of a new workshop order.
        Dim empresa = Unico("E")
        Dim folios = EnPantalla(Function()
                                    ' The company key is unique, so each counter starts empty. Two
                                    ' calls for TODAS give 1 and 2, and the call for branch 01
                                    ' starts again at 1, which shows the folio is counted per
                                    ' company and branch.
                                    Dim primero = CInt(dalneZa.VOficina.sp_IncOperacion("PEDIDO_TALLER", empresa, "TODAS"))
                                    Dim segundo = CInt(dalneZa.VOficina.sp_IncOperacion("PEDIDO_TALLER", empresa, "TODAS"))
                                    Dim otraSucursal = CInt(dalneZa.VOficina.sp_IncOperacion("PEDIDO_TALLER", empresa, "01"))
                                    Return {primero, segundo, otraSucursal}
                                End Function)
        Assert.Equal(1, folios(0))
        Assert.Equal(2, folios(1))
        Assert.Equal(1, folios(2))
    End Sub

    <Fact>
    Public Sub LaListaDeVendedoresLosTraeTodos()
        Dim lista = EnPantalla(Function()
                                   Dim combo As New ComboBox
                                   dalneZa.VOficina.CargaVendedores(combo, True)
                                   ' Each item is read back as text, in the combo's order.
                                   Return combo.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList
                               End Function)
        Assert.Equal({"TODOS", "1", "2"}, lista.Take(3))
    End Sub
End Class
