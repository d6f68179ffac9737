Imports System.Configuration
Imports System.IO

''' <summary>
''' The attendance clock sync, run from the main window's menu against the clock seeded at
''' 127.0.0.1, whose punch log is the file of the setting ArchivoChecador.
''' </summary>
Public Class ChecadorTests
    <Fact>
    Public Sub SincronizarGuardaLasChecadasYVaciaElReloj()
        Dim archivo = ConfigurationManager.AppSettings("ArchivoChecador")
        Dim enroll = CInt(Date.Now.ToString("HHmmssfff"))
        File.WriteAllLines(archivo, {enroll & vbTab & "2024-05-06 08:01:30" & vbTab & "0",
                                     enroll & vbTab & "2024-05-06 17:02:10" & vbTab & "1"})
        For vez = 1 To 2
            EnPantalla(Sub()
                           Dim mdi = Principal()
                           Mensajes.Clear()
                           mdi.MnuSincronizaChecador.PerformClick()
                           Assert.Empty(Mensajes)
                       End Sub)
            ' The second run finds the clock empty and stores nothing new.
            Dim filas = Consulta("Select Id_Empleado, FechayHora, Hora, TipoAsistencia From Nom_RegistroCheckInOut Where EnrollNumber = @p0 Order By FechayHora", enroll)
            Assert.Equal(2, filas.Rows.Count)
            Assert.Equal(enroll, CInt(filas.Rows(0)("Id_Empleado")))
            Assert.Equal(New Date(2024, 5, 6, 8, 1, 0), CDate(filas.Rows(0)("FechayHora")))
            Assert.Equal("17:02", filas.Rows(1)("Hora").ToString)
            Assert.Equal(1, CInt(filas.Rows(1)("TipoAsistencia")))
            Assert.Equal("", File.ReadAllText(archivo).Trim)
        Next
    End Sub
End Class
