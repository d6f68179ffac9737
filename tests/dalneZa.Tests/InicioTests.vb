Public Class InicioTests
    <Fact>
    Public Sub ElInicioLlenaLasEmpresasDesdeLaBaseDeDatos()
        Dim empresas = EnPantalla(Function()
                                      Dim mdi = Principal()
                                      Return mdi.CboEmpresas.Items.Count
                                  End Function)
        Dim enBase = Consulta("Select Count(*) From Gob_Empresas Where Estatus = 'ACTIVO'").Rows(0)(0)
        Assert.True(empresas > 0)
        Assert.Equal(CInt(enBase), empresas)
        Assert.Equal("01", EnPantalla(Function() dalneZa.NetVariables.Glb_Id_Empresa))
        Assert.Equal("ADMIN", EnPantalla(Function() dalneZa.NetVariables.Glb_Usuario))
    End Sub
End Class
