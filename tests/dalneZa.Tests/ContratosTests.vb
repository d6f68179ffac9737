''' <summary>
''' Service contracts (FrmServiciosContrato) and the machines under each; frmSelContrato offers
''' them to the daily inspections.
''' </summary>
Public Class ContratosTests

    Private Shared Sub Clic(ByVal frm As Form, ByVal boton As String)
        ' Every click on these screens goes through the inspection tests' helper, so both classes
        ' drive buttons the same way.
        InspeccionesTests.Clic(frm, boton)
    End Sub

    ''' <summary>The supervisor grants the next permission that is asked for.</summary>
    Friend Shared Sub AutorizaSupervisor()
        ' Must be called before the click that asks for the permission, because that click does
        ' not return until the dialog is closed. The cast fails the test if the dialog handed over
        ' is not frmSupervisor.
        InspeccionesTests.Contesta(Sub(f)
                             Dim sup = CType(f, dalneZa.frmSupervisor)
                             sup.txtUsuario.Text = "SUPERVISOR"
                             sup.txtPassword.Text = "super"
                             Clic(sup, "cmdAceptar")
                         End Sub)
    End Sub

    Private Shared Function Contrato() As dalneZa.FrmServiciosContrato
        ' Takes the most recent instance. Last throws when none is open, so every step after the
        ' first depends on the first step leaving the contract screen open.
        Return Application.OpenForms.OfType(Of dalneZa.FrmServiciosContrato).Last
    End Function

    ''' <summary>Lists the contracts of any status whose text holds the contract, and selects the first.</summary>
    Private Shared Sub Busca(ByVal frm As dalneZa.FrmServiciosContrato, ByVal texto As String)
        frm.TxtContratoFiltro.Text = texto
        frm.CboEstatus.SelectedIndex = 0
        Clic(frm, "CmdRefrescar")
        ' The first row is selected only when the search found one, so a test that reads Rows(0)
        ' afterwards fails there instead of here.
        If frm.GridServicios.Rows.Count > 0 Then frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(0)
    End Sub

    <Fact>
    Public Sub UnContratoSeCreaConDosMaquinasSeModificaYSeCancela()
        Dim idCliente = InspeccionesTests.ClienteNuevo()
        Dim maquina1 = InspeccionesTests.MaquinaNueva(idCliente)
        Dim maquina2 = InspeccionesTests.MaquinaNueva(idCliente)
        ' The contract text is unique, so it alone finds this contract both in the screen and in
        ' the table.
        Dim texto = Harness.Unico("CONTRATO-")

        ' New contract with two machines
        EnPantalla(Sub()
                       Dim frm = Abrir(Of dalneZa.FrmServiciosContrato)("FrmServiciosContrato")
                       Clic(frm, "CmdNuevo")
                       frm.TxtId_Cliente.Text = idCliente
                       frm.TxtNomCliente.Text = "CLIENTE " & idCliente
                       frm.txtContrato.Text = texto
                       frm.TxtConcepto.Text = "MANTENIMIENTO PREVENTIVO"
                       ' Each machine is typed into the id box and added on its own, which gives
                       ' the two rows checked below.
                       frm.txt_Id_Maquinaria.Text = CStr(maquina1)
                       Clic(frm, "btnAgregarMaq")
                       frm.txt_Id_Maquinaria.Text = CStr(maquina2)
                       Clic(frm, "btnAgregarMaq")
                       Clic(frm, "CmdAceptar")
                   End Sub)
        ' The contract's Movimiento is looked up once by its unique text and keys every later
        ' check.
        Dim movimiento = CStr(InspeccionesTests.Ejecuta("Select Movimiento From ServiciosContrato Where Contrato = @p0", texto))
        Assert.Equal("ACTIVO", CStr(InspeccionesTests.Ejecuta("Select Estatus From ServiciosContrato Where Movimiento = @p0", movimiento)))
        Assert.Equal(idCliente, CStr(InspeccionesTests.Ejecuta("Select Id_Cliente From ServiciosContrato Where Movimiento = @p0", movimiento)))
        Assert.Equal(2, CInt(InspeccionesTests.Ejecuta("Select Count(*) From ServiciosContratoMaq Where Movimiento = @p0", movimiento)))

        ' Found in the list and viewed
        Dim lista = EnPantalla(Function()
                                   Dim frm = Contrato()
                                   Busca(frm, texto)
                                   Dim renglon = frm.GridServicios.Rows(0)
                                   ' The list values are read before CmdConsultar loads the
                                   ' contract. The expected string joins the list's contract, the
                                   ' list's machine count, the viewed contract and the viewed
                                   ' machine rows.
                                   Dim leido = CStr(renglon.Cells("ColContrato").Value) & "|" & CStr(renglon.Cells("ColNumMaquinas").Value)
                                   Clic(frm, "CmdConsultar")
                                   leido &= "|" & frm.txtContrato.Text & "|" & frm.GridMaquinaria.Rows.Count
                                   ' Cancelling the view leaves the screen open for the next step,
                                   ' which finds it with Contrato().
                                   Clic(frm, "CmdCancela")
                                   Return leido
                               End Function)
        Assert.Equal(texto & "|2|" & texto & "|2", lista)

        ' Modified with supervisor approval: concept changed, one machine removed
        EnPantalla(Sub()
                       Dim frm = Contrato()
                       Busca(frm, texto)
                       ' Queued before CmdModificar, since modifying is expected to need
                       ' supervisor approval.
                       AutorizaSupervisor()
                       Clic(frm, "CmdModificar")
                       frm.TxtConcepto.Text = "MANTENIMIENTO CORRECTIVO"
                       ' Row 1 of the machines grid is expected to be the second machine added,
                       ' since machine 1 is the one that must remain.
                       frm.GridMaquinaria.CurrentCell = frm.GridMaquinaria.Rows(1).Cells(0)
                       Clic(frm, "BtnEliminarMaq")
                       Clic(frm, "CmdAceptar")
                   End Sub)
        Assert.Equal("MANTENIMIENTO CORRECTIVO", CStr(InspeccionesTests.Ejecuta("Select Concepto From ServiciosContrato Where Movimiento = @p0", movimiento)))
        Assert.Equal(1, CInt(InspeccionesTests.Ejecuta("Select Count(*) From ServiciosContratoMaq Where Movimiento = @p0", movimiento)))
        Assert.Equal(maquina1, CInt(InspeccionesTests.Ejecuta("Select Id_Maquinaria From ServiciosContratoMaq Where Movimiento = @p0", movimiento)))

        ' The daily inspection's contract picker offers it while it is active
        Dim ofrecidos = EnPantalla(Function()
                                       ' Starts at -1, so a result of -1 shows that the picker's
                                       ' answer never ran.
                                       Dim n As Integer = -1
                                       Dim diaria = Abrir(Of dalneZa.FrmInspeccionDiaria)("FrmInspeccionDiaria")
                                       Clic(diaria, "CmdNuevo")
                                       InspeccionesTests.Contesta(Sub(f)
                                                            Dim sel = CType(f, dalneZa.frmSelContrato)
                                                            sel.txtFiltro.Text = texto
                                                            ' Only active contracts are listed, and exactly one
                                                            ' row is expected for the unique text.
                                                            sel.cmbEstatus.SelectedItem = "ACTIVO"
                                                            Clic(sel, "cmdRefrescar")
                                                            n = sel.Grid.Rows.Count
                                                            sel.Grid.CurrentCell = sel.Grid.Rows(0).Cells(0)
                                                            Clic(sel, "cmdAceptar")
                                                        End Sub)
                                       ' Button1 opens the contract picker whose answer was
                                       ' registered just above; the chosen contract lands in
                                       ' txtContrato.
                                       diaria.Button1.PerformClick()
                                       Dim elegido = diaria.txtContrato.Text
                                       diaria.Close()
                                       Return n & "|" & elegido
                                   End Function)
        Assert.Equal("1|" & texto, ofrecidos)

        ' Deleted with supervisor approval: the contract is cancelled
        EnPantalla(Sub()
                       Dim frm = Contrato()
                       Busca(frm, texto)
                       AutorizaSupervisor()
                       ' Deleting is expected to mark the contract CANCELADO instead of removing
                       ' its row, as the check below shows.
                       Clic(frm, "CmdEliminar")
                       frm.Close()
                   End Sub)
        Assert.Equal("CANCELADO", CStr(InspeccionesTests.Ejecuta("Select Estatus From ServiciosContrato Where Movimiento = @p0", movimiento)))
    End Sub

    <Fact>
    Public Sub ElReporteNombraElContratoEscogidoEnLaLista()
        Dim idCliente = InspeccionesTests.ClienteNuevo()
        Dim maquina = InspeccionesTests.MaquinaNueva(idCliente)
        Dim primero = InspeccionesTests.ContratoNuevo(idCliente, maquina)
        ' Two contracts of the same client and machine, so only the click decides which movement
        ' is stored.
        Dim segundo = InspeccionesTests.ContratoNuevo(idCliente, maquina)
        ' The report's address ends in sMT=<sMovimiento>; picking a row in the list sets it.
        Dim escogido = EnPantalla(Function()
                                      Dim frm = Abrir(Of dalneZa.FrmServiciosContrato)("FrmServiciosContrato")
                                      ' The contracts are searched in the order second, then
                                      ' first, so the row clicked last is the first contract,
                                      ' which is the one sMovimiento must hold.
                                      For Each texto In {segundo, primero}
                                          Busca(frm, texto)
                                          ' A click in the middle of the movement's cell, as the user gives it.
                                          Dim celda = frm.GridServicios.GetCellDisplayRectangle(0, 0, False)
                                          ' The coordinates are the centre of cell (0, 0),
                                          ' relative to the grid; the three events are raised in
                                          ' the order a real click produces them.
                                          Dim clic As New MouseEventArgs(MouseButtons.Left, 1, celda.X + celda.Width \ 2, celda.Y + celda.Height \ 2, 0)
                                          For Each metodo In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                                              MaquinariaTests.Dispara(frm.GridServicios, metodo, clic)
                                          Next
                                      Next
                                      ' sMovimiento is a private Shared field of the screen, so it
                                      ' is read by reflection with Nothing as the target.
                                      Dim elegido = GetType(dalneZa.FrmServiciosContrato).GetField("sMovimiento", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
                                      ' Modificar asks for the contract chosen, not for the one viewed before.
                                      Clic(frm, "CmdConsultar")
                                      Clic(frm, "CmdCancela")
                                      Busca(frm, segundo)
                                      AutorizaSupervisor()
                                      ' After the supervisor approves, the screen asks for
                                      ' confirmation. No answers it without changing anything, and
                                      ' that question is the last message recorded.
                                      Respuestas.Enqueue(DialogResult.No)
                                      Mensajes.Clear()
                                      Clic(frm, "CmdModificar")
                                      frm.Close()
                                      Return elegido
                                  End Function)
        Assert.Equal(CStr(InspeccionesTests.Ejecuta("Select Movimiento From ServiciosContrato Where Contrato = @p0", primero)), CStr(escogido))
        ' The question must name the folio of the second contract, the one selected for Modificar,
        ' not that of the first contract, which was clicked and viewed.
        Assert.Contains("Folio: " & CInt(InspeccionesTests.Ejecuta("Select Movimiento From ServiciosContrato Where Contrato = @p0", segundo)) & "?", Mensajes.Last)
    End Sub

    <Fact>
    Public Sub SinPermisoDelSupervisorElContratoNoSeCancela()
        Dim idCliente = InspeccionesTests.ClienteNuevo()
        Dim maquina = InspeccionesTests.MaquinaNueva(idCliente)
        Dim texto = InspeccionesTests.ContratoNuevo(idCliente, maquina)
        ' Nothing is queued for the supervisor dialog, so the harness closes it with Cancel.
        Mensajes.Clear()
        EnPantalla(Sub()
                       Dim frm = Abrir(Of dalneZa.FrmServiciosContrato)("FrmServiciosContrato")
                       Busca(frm, texto)
                       Clic(frm, "CmdEliminar")
                       frm.Close()
                   End Sub)
        Assert.Contains(Mensajes, Function(m) m.Contains("No Tienes Permiso"))
        ' The contract stays ACTIVO after the refusal.
        Assert.Equal("ACTIVO", CStr(InspeccionesTests.Ejecuta("Select Estatus From ServiciosContrato Where Contrato = @p0", texto)))
    End Sub
End Class
