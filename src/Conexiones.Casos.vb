Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Net.Mail

''' <summary>
''' Routines of the case screens (frmAbcCasos, frmAltaCasos, frmRegistrarLlamadaCaso,
''' frmRegistrarComentarioCaso) and the mail the program sends.
''' </summary>
Partial Public Module Conexiones

#Region "Correo"
    ''' <summary>
    ''' Importance of a mail.
    ''' </summary>
    Public Enum Prioridad
        Baja = 0
        Normal = 1
        Alta = 2
    End Enum

    ''' <summary>
    ''' A mail to send with EnviarCorreo: subject, HTML body, importance, sender and recipient.
    ''' </summary>
    Public Class Mensaje
        Public eAsunto As String = ""
        Public eCuerpo As String = ""
        Public eReelevancia As Prioridad = Prioridad.Normal
        Public eDE As String = ""
        Public ePara As String = ""
    End Class

    ''' <summary>
    ''' Sends the mail through the SMTP server of the settings SmtpServidor and SmtpPuerto. True
    ''' (and CorreoEnviado) when the server took it; False after showing the error.
    ''' </summary>
    Public Function EnviarCorreo(ByVal miMail As Mensaje) As Boolean
        Try
            CorreoEnviado = False
            Dim Correo As New MailMessage(Trim(miMail.eDE), Trim(miMail.ePara))
            Correo.Subject = miMail.eAsunto
            Correo.Body = miMail.eCuerpo
            Correo.IsBodyHtml = True
            Correo.BodyEncoding = System.Text.Encoding.UTF8
            Select Case miMail.eReelevancia
                Case Prioridad.Alta
                    Correo.Priority = MailPriority.High
                Case Prioridad.Baja
                    Correo.Priority = MailPriority.Low
                Case Else
                    Correo.Priority = MailPriority.Normal
            End Select
            Dim Servidor As New SmtpClient(ConfigurationManager.AppSettings("SmtpServidor"), CInt(ConfigurationManager.AppSettings("SmtpPuerto")))
            Servidor.Send(Correo)
            Correo.Dispose()
            CorreoEnviado = True
            Return True
        Catch ex As Exception
            CorreoEnviado = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( EnviarCorreo )")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' E-mail address of the user, found by name or login; "" when there is none.
    ''' </summary>
    Public Function DameCorreo(ByVal NombreUsuario As String) As String
        On Error GoTo Err_DameCorreo
        DameCorreo = ""
        Dim Cmd As New SqlCommand("Select Coalesce(Email,'') From Gob_Usuarios Where Nombre = @Nombre Or Usuario = @Nombre", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Nombre", Trim(NombreUsuario))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameCorreo = Trim(CStr(Valor))
        Exit Function
Err_DameCorreo:
        DameCorreo = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameCorreo )")
    End Function

    ''' <summary>
    ''' The HTML page of a case mail: the title over the table of the case.
    ''' </summary>
    Public Function MensajeCRM(ByVal TablaHtml As String, ByVal Titulo As String) As String
        Dim Html As String = ""
        Html = Html & "<html><body>"
        Html = Html & "<h3>" & Titulo & "</h3>"
        Html = Html & TablaHtml
        Html = Html & "</body></html>"
        Return Html
    End Function
#End Region

#Region "Casos"
    ''' <summary>
    ''' What a branch combo of a client screen lists.
    ''' </summary>
    Public Enum TrcId_Opcion
        RegistraCliente = 1
    End Enum

    ''' <summary>
    ''' Number of clients with the id (the callers pass "" for the other two); 0 when none.
    ''' </summary>
    Public Function ExisteCliente(ByVal Id_Cliente As String, ByVal Nombre As String, ByVal Rfc As String) As Integer
        On Error GoTo Err_ExisteCliente
        Dim Cmd As New SqlCommand("Select Count(*) From Clientes Where Id_Cliente = @Id_Cliente", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(Id_Cliente))
        ExisteCliente = CInt(Cmd.ExecuteScalar)
        Exit Function
Err_ExisteCliente:
        ExisteCliente = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ExisteCliente )")
    End Function

    ''' <summary>
    ''' Registers a case with the next case number; Genera is the Gob_Usuarios.Id of the login
    ''' Usuario. Dates come as yyyy/MM/dd text. False after showing the error.
    ''' </summary>
    Public Function InsertaCaso(ByVal FechaCreacion As String, ByVal Id_Empresa As String, ByVal Id_Sucursal As String,
                                ByVal Id_Cliente As String, ByVal ServicioTaller As String, ByVal TipoCaso As String,
                                ByVal EstatusCaso As String, ByVal Id_FolioServicio As Integer, ByVal Origen As String,
                                ByVal Prioridad As String, ByVal ChecaVence As String, ByVal FechaVence As String,
                                ByVal Descripcion As String, ByVal AsignadoA As String, ByVal Id_MecanicoResponsable As Integer,
                                ByVal Fum As String, ByVal Usuario As String) As Boolean
        Dim Trans As SqlTransaction = Nothing
        Try
            Trans = Glb_cnnServer.BeginTransaction
            Dim Cmd As New SqlCommand("Select Coalesce(Max(Caso),0) + 1 From Casos", Glb_cnnServer, Trans)
            Dim iCaso As Integer = CInt(Cmd.ExecuteScalar)
            Cmd = New SqlCommand("Select Coalesce(Max(Id),0) From Gob_Usuarios Where Usuario = @Usuario", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Usuario", Trim(Usuario))
            Dim iGenera As Integer = CInt(Cmd.ExecuteScalar)

            Cmd = New SqlCommand("Insert Into Casos (Caso, FechaCreacion, Id_Empresa, Id_Sucursal, Id_Cliente, ServicioTaller, TipoCaso, EstatusCaso, id_FolioServicio, Origen, Prioridad, ChecaVence, FechaVence, Descripcion, AsignadoA, Id_MecanicoResponsable, Genera, Fum, Id_Usuario) " &
                                 "Values (@Caso, @FechaCreacion, @Id_Empresa, @Id_Sucursal, @Id_Cliente, @ServicioTaller, @TipoCaso, @EstatusCaso, @id_FolioServicio, @Origen, @Prioridad, @ChecaVence, @FechaVence, @Descripcion, @AsignadoA, @Id_MecanicoResponsable, @Genera, @Fum, @Id_Usuario)", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Caso", iCaso)
            Cmd.Parameters.AddWithValue("@FechaCreacion", CDate(FechaCreacion))
            Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
            Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
            Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(Id_Cliente))
            Cmd.Parameters.AddWithValue("@ServicioTaller", Trim(ServicioTaller))
            Cmd.Parameters.AddWithValue("@TipoCaso", Trim(TipoCaso))
            Cmd.Parameters.AddWithValue("@EstatusCaso", Trim(EstatusCaso))
            Cmd.Parameters.AddWithValue("@id_FolioServicio", Id_FolioServicio)
            Cmd.Parameters.AddWithValue("@Origen", Trim(Origen))
            Cmd.Parameters.AddWithValue("@Prioridad", Trim(Prioridad))
            Cmd.Parameters.AddWithValue("@ChecaVence", Trim(ChecaVence))
            Cmd.Parameters.AddWithValue("@FechaVence", CDate(FechaVence))
            Cmd.Parameters.AddWithValue("@Descripcion", Trim(Descripcion))
            Cmd.Parameters.AddWithValue("@AsignadoA", CInt(Val(AsignadoA)))
            Cmd.Parameters.AddWithValue("@Id_MecanicoResponsable", Id_MecanicoResponsable)
            Cmd.Parameters.AddWithValue("@Genera", iGenera)
            Cmd.Parameters.AddWithValue("@Fum", CDate(Fum))
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Usuario))
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Return True
        Catch ex As Exception
            If Not Trans Is Nothing Then
                Try
                    Trans.Rollback()
                Catch
                End Try
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( InsertaCaso )")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Logs a call of the case. Dates come as yyyy/MM/dd text. False after showing the error.
    ''' </summary>
    Public Function InsertaLlamadaCaso(ByVal Fecha As String, ByVal Caso As String, ByVal Id_Contacto As String,
                                       ByVal Tipo As String, ByVal Observaciones As String, ByVal Fum As String,
                                       ByVal Usuario As String) As Boolean
        On Error GoTo Err_InsertaLlamadaCaso
        Dim Cmd As New SqlCommand("Insert Into Casos_Llamadas (Caso, Fecha, Tipo, Id_Contacto, Observaciones, Id_Usuario, Fum) " &
                                  "Values (@Caso, @Fecha, @Tipo, @Id_Contacto, @Observaciones, @Id_Usuario, @Fum)", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Caso", CInt(Val(Caso)))
        Cmd.Parameters.AddWithValue("@Fecha", CDate(Fecha))
        Cmd.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        Cmd.Parameters.AddWithValue("@Id_Contacto", CInt(Val(Id_Contacto)))
        Cmd.Parameters.AddWithValue("@Observaciones", Trim(Observaciones))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Usuario))
        Cmd.Parameters.AddWithValue("@Fum", CDate(Fum))
        InsertaLlamadaCaso = Cmd.ExecuteNonQuery > 0
        Exit Function
Err_InsertaLlamadaCaso:
        InsertaLlamadaCaso = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaLlamadaCaso )")
    End Function

    ''' <summary>
    ''' Adds a comment to the case: 0 Id_Empresa, 1 Caso, 2 Fecha (yyyy/MM/dd), 3 Observacion,
    ''' 4 new status of the case's workshop service ("------" or blank leaves it). Returns (0) "0"
    ''' on success or "1", (1) the message.
    ''' </summary>
    Public Function TAL_SP_InsertaObservacionesCaso(ByVal vParam() As String) As String()
        Dim sResultado(4) As String
        Dim Trans As SqlTransaction = Nothing
        Try
            sResultado(0) = "1"
            Trans = Glb_cnnServer.BeginTransaction
            Dim Cmd As New SqlCommand("Insert Into Casos_Observaciones (Caso, Fecha, Observacion, Id_Usuario, Fum) Values (@Caso, @Fecha, @Observacion, @Id_Usuario, @Fum)", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Caso", CInt(Val(vParam(1))))
            Cmd.Parameters.AddWithValue("@Fecha", CDate(vParam(2)))
            Cmd.Parameters.AddWithValue("@Observacion", Trim(vParam(3)))
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.ExecuteNonQuery()
            If Trim(vParam(4) & "") <> "" And Trim(vParam(4) & "") <> "------" Then
                Cmd = New SqlCommand("Update RecepcionMaquinaria Set Estatus = @Estatus Where Movimiento = (Select ServicioTaller From Casos Where Caso = @Caso)", Glb_cnnServer, Trans)
                Cmd.Parameters.AddWithValue("@Estatus", Trim(vParam(4)))
                Cmd.Parameters.AddWithValue("@Caso", CInt(Val(vParam(1))))
                Cmd.ExecuteNonQuery()
            End If
            Trans.Commit()
            sResultado(0) = "0"
            sResultado(1) = "El Comentario se Registro Correctamente"
        Catch ex As Exception
            If Not Trans Is Nothing Then
                Try
                    Trans.Rollback()
                Catch
                End Try
            End If
            sResultado(0) = "1"
            sResultado(1) = ex.Message
        End Try
        Return sResultado
    End Function

    ''' <summary>
    ''' The kinds of activity a case can log, one per image of frmAbcCasos.ListaImagenes.
    ''' </summary>
    Public Sub CargaTiposActividadesCRM(ByVal Lista As ListBox)
        Lista.Items.Clear()
        Lista.Items.AddRange(New Object() {"LLAMADA SALIENTE", "LLAMADA ENTRANTE", "TELEFONO", "CORREO", "PERSONAL", "WEB"})
    End Sub
#End Region

End Module
