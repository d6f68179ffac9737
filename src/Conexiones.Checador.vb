Imports System.Data.SqlClient

''' <summary>
''' Helpers of the attendance clock sync (modSincronizaChecador).
''' </summary>
Partial Public Module Conexiones

    ''' <summary>
    ''' Settings of the attendance clocks (Nom_Checadores): iOpcion 0 every clock, otherwise the
    ''' clock with that Id_Checador.
    ''' </summary>
    Public Function Nom_SP_TrerInformacionChecador(ByVal iOpcion As Integer) As SqlDataReader
        Dim Sql As String = ""
        Sql = Sql & " Select Id_Empresa, Id_Checador, Ip_Checador, Puerto_Checador, Coalesce(Pass_Checador,'') as Pass_Checador, "
        Sql = Sql & " Coalesce(EstaSincronizado,0) as EstaSincronizado "
        Sql = Sql & " From Nom_Checadores Where (@Opcion = 0 Or Id_Checador = @Opcion) Order By Id_Checador "
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Opcion", iOpcion)
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' Stores the punches read from a clock in Nom_RegistroCheckInOut, one row each; a punch
    ''' already stored (same clock, enroll number and time) is not stored twice. True when all
    ''' were stored.
    ''' </summary>
    Public Function NOM_SP_ImportarRegistroCheckInOut(ByVal dtRegistros As DataTable, ByVal Id_Empresa As String, ByVal Id_Checador As Integer) As Boolean
        Dim Transaccion As SqlTransaction = Nothing
        Try
            Transaccion = Glb_cnnServer.BeginTransaction
            Dim Sql As String = ""
            Sql = Sql & " Insert Into Nom_RegistroCheckInOut (Id_Empresa, Id_Checador, Id_Empleado, EnrollNumber, FechayHora, Fecha, Hora, TipoAsistencia) "
            Sql = Sql & " Select @Id_Empresa, @Id_Checador, @Id_Empleado, @EnrollNumber, @FechayHora, @Fecha, @Hora, @TipoAsistencia From Nom_Checadores "
            Sql = Sql & " Where Id_Checador = @Id_Checador And Not Exists (Select 1 From Nom_RegistroCheckInOut R Where R.Id_Checador = @Id_Checador "
            Sql = Sql & " And R.EnrollNumber = @EnrollNumber And R.FechayHora = @FechayHora) "
            For Each Renglon As DataRow In dtRegistros.Rows
                Dim Cmd As New SqlCommand(Sql, Glb_cnnServer, Transaccion)
                Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                Cmd.Parameters.AddWithValue("@Id_Checador", Id_Checador)
                Cmd.Parameters.AddWithValue("@Id_Empleado", Renglon("Id_Empleado"))
                Cmd.Parameters.AddWithValue("@EnrollNumber", Renglon("EnrollNumber"))
                Cmd.Parameters.AddWithValue("@FechayHora", Renglon("FechayHora"))
                Cmd.Parameters.AddWithValue("@Fecha", Renglon("Fecha"))
                Cmd.Parameters.AddWithValue("@Hora", Renglon("Hora"))
                Cmd.Parameters.AddWithValue("@TipoAsistencia", Renglon("TipoAsistencia"))
                Cmd.ExecuteNonQuery()
                Cmd = Nothing
            Next
            Transaccion.Commit()
            Return True
        Catch ex As Exception
            If Not IsNothing(Transaccion) Then Transaccion.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( NOM_SP_ImportarRegistroCheckInOut )")
            Return False
        End Try
    End Function
End Module
