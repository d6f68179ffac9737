Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Globalization

''' <summary>
''' The program's main window: the company of the session and a menu that opens each screen.
''' </summary>
Public Class MdiPrincipal

    ''' <summary>
    ''' Runs once at startup. It sets the culture, reads the report path, loads the user, then picks
    ''' the company, so the user globals are filled before the company combo is loaded.
    ''' </summary>
    Private Sub MdiPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The screens turn dd/MM/yyyy text back into dates.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("es-MX")
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("es-MX")
        GlbRutaAccesoReportes = ConfigurationManager.AppSettings("RutaReportes")

        ' The user comes from the Usuario app setting, not from a login. Glb_cnnServer must
        ' already be open for ExecuteReader.
        Dim Cmd As New SqlCommand("Select Id, Usuario, Nombre, Grupo, Email From Gob_Usuarios Where Usuario = @Usuario", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", ConfigurationManager.AppSettings("Usuario"))
        Dim Reg As SqlDataReader = Cmd.ExecuteReader
        ' If no row matches, the user globals keep their earlier values, which are empty by
        ' default, and the label shows blank.
        If Reg.Read Then
            Glb_Id_Usuario = Reg("Id").ToString
            Glb_Usuario = Reg("Usuario").ToString
            Glb_NombreUsuario = Reg("Nombre").ToString
            Glb_GrupoUsuario = Reg("Grupo").ToString
            Glb_MailUsuario = Reg("Email").ToString
        End If
        ' The reader is closed before CargaEmpresas runs more commands on the same connection,
        ' which allows only one open reader.
        Reg.Close()
        LblUsuario.Text = Glb_NombreUsuario

        CargaEmpresas(CboEmpresas, False)
        ' The company is the combo's text, and the SelectedIndexChanged handler keeps it current
        ' after that.
        Glb_Id_Empresa = CboEmpresas.Text
    End Sub

    Private Sub CboEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboEmpresas.SelectedIndexChanged
        Glb_Id_Empresa = CboEmpresas.Text
    End Sub

    ' Each item's Tag names the screen it opens.
    Private Sub AbrirPantalla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        MnuTipoMaquinaria.Click, MnuModelos.Click, MnuMaquinaria.Click, MnuMovimientosMaquinaria.Click,
        MnuRentaMaquinaria.Click, MnuInspeccionMaquinaria.Click, MnuFoliosCheckList.Click, MnuInspeccionDiaria.Click,
        MnuServicioTaller.Click, MnuServiciosContrato.Click, MnuCasos.Click, MnuServicioMttoTaller.Click,
        MnuAsigHerramienta.Click, MnuBitacora.Click, MnuComisionesMecanicos.Click, MnuResumenBitacora.Click,
        MnuInvFisicos.Click
        ' Every listed item needs a Tag, because a missing Tag throws on ToString.
        lF_oFormulario(CType(sender, ToolStripMenuItem).Tag.ToString)
    End Sub

    Private Sub MnuSincronizaChecador_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSincronizaChecador.Click
        Dim Checador As New modSincronizaChecador
        Checador.SincronizaRelojChecador(0)
    End Sub
End Class
