''' <summary>
''' Checks that the main MDI screen starts with the right data and reuses open child screens,
''' running each check through EnPantalla. The first test compares the company combo's item count
''' with the active rows of Gob_Empresas, then reads the startup globals for company and user. The
''' second test opens two child screens and asks VOficina.lF_oFormulario for the first one again. It
''' then pumps messages for two seconds and checks that the same instance comes back, is active and
''' was resized fewer than five times.
''' </summary>
Public Class InicioTests
    <Fact>
    Public Sub ElInicioLlenaLasEmpresasDesdeLaBaseDeDatos()
        Dim empresas = EnPantalla(Function()
                                      Dim mdi = Principal()
                                      Return mdi.CboEmpresas.Items.Count
                                  End Function)
        ' The count comes back as one cell, so Rows(0)(0) is converted with CInt; it must equal
        ' the combo items, so the combo shows active companies only.
        Dim enBase = Consulta("Select Count(*) From Gob_Empresas Where Estatus = 'ACTIVO'").Rows(0)(0)
        Assert.True(empresas > 0)
        Assert.Equal(CInt(enBase), empresas)
        Assert.Equal("01", EnPantalla(Function() dalneZa.NetVariables.Glb_Id_Empresa))
        Assert.Equal("ADMIN", EnPantalla(Function() dalneZa.NetVariables.Glb_Usuario))
    End Sub

    <Fact>
    Public Sub UnaPantallaYaAbiertaPasaAlFrenteSinRehacerSuDiseno()
        Dim r = EnPantalla(Function()
                               Dim casos = Abrir(Of dalneZa.frmAbcCasos)("frmAbcCasos")
                               Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                               Dim cambios = 0
                               ' The handler is attached after both screens are open, so only
                               ' resizes caused by asking for frmAbcCasos again are counted.
                               AddHandler casos.Resize, Sub() cambios += 1
                               Dim otra = dalneZa.VOficina.lF_oFormulario("frmAbcCasos")
                               Dim hasta = Date.Now.AddSeconds(2)
                               ' Without this pump, resize messages queued by the reopen would run
                               ' after the count is read and go unseen.
                               Do While Date.Now < hasta
                                   Application.DoEvents()
                               Loop
                               Return New Object() {otra Is casos, Principal().ActiveMdiChild Is casos, cambios}
                           End Function)
        Assert.True(CBool(r(0)))
        Assert.True(CBool(r(1)))
        Assert.True(CInt(r(2)) < 5, "Cambios de tamaño: " & CStr(r(2)))
    End Sub
End Class
