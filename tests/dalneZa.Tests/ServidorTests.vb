Imports System.Data.SqlClient

''' <summary>
''' The program's one connection against the SQL Server stand-in, used as VOficina uses it: a
''' statement with a parameter, a transaction rolled back, two readers open at once and a failing
''' statement whose message reaches the user.
''' </summary>
Public Class ServidorTests
    ''' <summary>
    ''' EsSupervisor gets the user name as a parameter and answers SI or NO. The two names, one
    ''' supervisor and one not, check both answers.
    ''' </summary>
    <Fact>
    Public Sub UnaConsultaConParametroLeeAlUsuario()
        Assert.Equal("SI", EnPantalla(Function() dalneZa.VOficina.EsSupervisor("SUPERVISOR DE TALLER")))
        Assert.Equal("NO", EnPantalla(Function() dalneZa.VOficina.EsSupervisor("ADMINISTRADOR DEL SISTEMA")))
    End Sub

    <Fact>
    Public Sub UnaTransaccionCanceladaNoDejaCambios()
        Dim afectados = EnPantalla(Function()
                                       ' The transaction is begun on the program's shared
                                       ' connection and passed to Modifica_TablaOFI, so the update
                                       ' runs inside it.
                                       Dim transaccion = dalneZa.Conexiones.Glb_cnnServer.BeginTransaction
                                       Dim filas = dalneZa.Conexiones.Modifica_TablaOFI("Gob_Empresas", "Telefono = '000'", "Id_Empresa = '02'", transaccion, False)
                                       transaccion.Rollback()
                                       Return filas
                                   End Function)
        ' The call reports the one row it changed even though the rollback then undoes it.
        Assert.Equal(1, afectados)
        ' The same row, read outside the transaction after the rollback, still has its earlier
        ' phone number.
        Assert.Equal("668-200-3000", Consulta("Select Telefono From Gob_Empresas Where Id_Empresa = '02'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub DosLectoresAbiertosALaVezEnLaConexion()
        Dim leidos = EnPantalla(Function()
                                    Dim lista As New List(Of String)
                                    Dim cmd As New SqlCommand("Select Nombre From Gob_Usuarios Order By Id", dalneZa.Conexiones.Glb_cnnServer)
                                    ' With this reader still open, EsSupervisor runs its own
                                    ' command on the same connection. SqlClient allows that only
                                    ' when the connection permits multiple active result sets;
                                    ' otherwise the inner call fails.
                                    Dim lector = cmd.ExecuteReader
                                    While lector.Read
                                        ' EsSupervisor opens its own reader on the same connection.
                                        lista.Add(lector("Nombre") & "=" & dalneZa.VOficina.EsSupervisor(lector("Nombre")))
                                    End While
                                    ' The reader is closed before the lambda returns, so the
                                    ' shared connection has no open reader for later tests.
                                    lector.Close()
                                    Return lista
                                End Function)
        Assert.Contains("ADMINISTRADOR DEL SISTEMA=NO", leidos)
        Assert.Contains("SUPERVISOR DE TALLER=SI", leidos)
    End Sub

    <Fact>
    Public Sub UnaSentenciaFallidaMuestraElMensajeDeLaBaseDeDatos()
        ' Mensajes is cleared first, so the check below sees only this statement's messages.
        Mensajes.Clear()
        Dim filas = EnPantalla(Function() dalneZa.Conexiones.Modifica_TablaOFI("TablaQueNoExiste", "Campo = 1", "1 = 1", Nothing, False))
        ' A failed statement returns -1 instead of a row count, and the database's error text,
        ' which names the missing table, reaches Mensajes.
        Assert.Equal(-1, filas)
        Assert.Contains(Mensajes, Function(m) m.ToLower.Contains("tablaquenoexiste"))
    End Sub
End Class
