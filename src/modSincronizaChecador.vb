' Downloads attendance punches from a network time clock and passes them to a stored-procedure
' import. SincronizaRelojChecador first calls CrearDt to give the shared DataTable its columns. It
' then reads the clock's connection settings from the database and connects over the network. Each
' log record becomes a row in the table, and the device log is cleared only after the import
' reports success. The table and the idw fields belong to the instance and are reused on every
' call.
Imports System.Data.SqlClient

Friend Class modSincronizaChecador
    Private AxCZKEM1 As zkemkeeper.CZKEM
    Dim dtRegistroCheckInOut As DataTable = New DataTable("dtRegistroCheckInOut")
    Dim iEsta_Conectado_el_checador As Boolean = False
    ''' <summary>
    ''' Overwritten by SSR_GetGeneralLogData for each record read.
    ''' </summary>
    Dim sdwEnrollNumber As String = ""          'the number from which the particular bio-template data will be downloaded

    Dim idwVerifyMode As Integer                'to keep various idw... parameter.
    Dim idwInOutMode As Integer
    Dim idwYear As Integer
    Dim idwMonth As Integer
    Dim idwDay As Integer
    Dim idwHour As Integer
    Dim idwMinute As Integer
    Dim idwSecond As Integer
    Dim idwWorkcode As Integer
    Dim idwErrorCode As Integer

    Public Sub SincronizaRelojChecador(ByVal iOpcion As Integer)
        CrearDt()
        Dim iRegreso As Integer = 0
        Dim sEmpresa As String = ""
        Dim iId_Checador_Encontrado As Integer = -1
        Dim sIp_Checador As String = ""
        Dim sPuerto_Checador As String = ""
        Dim sPass_Checador As String = ""
        Dim iSiEsta_Sincronizado As Integer = 0
        Dim iLimpiarChecador As Integer = 0
        Dim iNumeroChecadoresSincronizados As Integer = 0


        ' Each pass of the loop below overwrites these variables, so when several rows come back,
        ' the last row read is the clock used.
        Dim SdrDatosChecador As SqlDataReader = Conexiones.Nom_SP_TrerInformacionChecador(iOpcion)
        If SdrDatosChecador.HasRows Then
            While SdrDatosChecador.Read
                sEmpresa = SdrDatosChecador("Id_Empresa")  ' Empresa al cual corresponde el checador
                iId_Checador_Encontrado = SdrDatosChecador("Id_Checador")  ' Id del checador
                sIp_Checador = SdrDatosChecador("Ip_Checador")  '   Ip del checador
                sPuerto_Checador = SdrDatosChecador("Puerto_Checador")   '  Puerto al cual vamos a atacar en el checador
                sPass_Checador = SdrDatosChecador("Pass_Checador")   '  Pass del checador 
                iSiEsta_Sincronizado = SdrDatosChecador("EstaSincronizado")   ' 0 = ninguna maquina conectada


            End While
        End If
        SdrDatosChecador.Close()
        SdrDatosChecador = Nothing

        ' iId_Checador_Encontrado starts at -1, so an empty result skips the connection entirely.
        If iSiEsta_Sincronizado = 0 And iId_Checador_Encontrado >= 0 Then
            AxCZKEM1 = New zkemkeeper.CZKEM
            ' The communication password is sent only when it is non-blank after trimming.
            If Len(Trim(sPass_Checador)) > 0 Then
                AxCZKEM1.SetCommPassword(Trim(sPass_Checador))
            End If
            iEsta_Conectado_el_checador = AxCZKEM1.Connect_Net(Trim(sIp_Checador), sPuerto_Checador)
            If iEsta_Conectado_el_checador = True Then
                ' Disables the clock while its log is read and cleared; every path after a
                ' successful connect re-enables it, an error too (Finally).
                AxCZKEM1.EnableDevice(1, False)
                Try
                Dim iValor As Integer = 0
                ' When the status query fails, the error code is stored and the sub exits; the
                ' Finally block still runs on the way out.
                If AxCZKEM1.GetDeviceStatus(1, 6, iValor) = False Then
                    AxCZKEM1.GetLastError(idwErrorCode)
                    AxCZKEM1.EnableDevice(1, True)
                    iRegreso = -1

                    Exit Sub
                End If
                ' Rows from an earlier sync are removed so they are not imported twice; the
                ' columns stay.
                dtRegistroCheckInOut.Rows.Clear()

                If AxCZKEM1.ReadGeneralLogData(1) Then
                    Do While AxCZKEM1.SSR_GetGeneralLogData(1, sdwEnrollNumber, idwVerifyMode, idwInOutMode, idwYear, idwMonth, idwDay, idwHour, idwMinute, idwSecond, idwWorkcode)
                        ' Builds yyyy/MM/dd HH:mm, 16 characters, and seconds are dropped; for
                        ' example, month 3 pads to "03" and minute 9 to "09".
                        Dim sFechaDeChecador As String = Trim(idwYear) & "/" & idwMonth.ToString.PadLeft(2, "0") & "/" & idwDay.ToString.PadLeft(2, "0") & " " & idwHour.ToString.PadLeft(2, "0") & ":" & idwMinute.ToString.PadLeft(2, "0")
                        ' The first 10 characters are the date part, converted implicitly to Date.
                        Dim dFecha As Date = Mid(Trim(sFechaDeChecador.ToString), 1, 10)
                        ' With a 16-character string the start is 16 - 4 = 12, so five characters
                        ' from position 12 give the HH:mm part.
                        Dim sHora As String = Mid(Trim(sFechaDeChecador.ToString), Trim(sFechaDeChecador.ToString).Length - 4, 5)
                        ' The enroll number fills both the Id_Empleado and EnrollNumber columns,
                        ' in the column order set by CrearDt.
                        dtRegistroCheckInOut.Rows.Add(sdwEnrollNumber, sdwEnrollNumber, sFechaDeChecador, dFecha, sHora, CType(idwInOutMode, Integer))
                    Loop
                    ' When the import does not report success, the device log is left untouched,
                    ' so the same punches are read again on the next run.
                    If Conexiones.NOM_SP_ImportarRegistroCheckInOut(dtRegistroCheckInOut, sEmpresa, iId_Checador_Encontrado) Then
                        iRegreso = -1
                        If AxCZKEM1.ClearGLog(1) Then
                            AxCZKEM1.RefreshData(1)
                            AxCZKEM1.EnableDevice(1, True)
                        End If
                    Else
                        iRegreso = 0
                    End If
                Else
                    AxCZKEM1.GetLastError(idwErrorCode)
                    iRegreso = 1
                End If
                Catch ex As Exception
                    ' Errors are shown to the user rather than rethrown.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( SincronizaRelojChecador )")
                Finally
                    AxCZKEM1.EnableDevice(1, True)
                End Try
            Else
                AxCZKEM1.GetLastError(idwErrorCode)
                iRegreso = 0
            End If
        End If
    End Sub

    Private Sub CrearDt()
        ' Any failure while adding columns jumps to L0, which shows the error text.
        On Error GoTo L0
        ' The columns are added once per instance; a second sync reuses them.
        If dtRegistroCheckInOut.Columns.Count > 0 Then Exit Sub
        dtRegistroCheckInOut.Columns.Add("Id_Empleado", GetType(System.Int32))
        dtRegistroCheckInOut.Columns.Add("EnrollNumber", GetType(System.Int32))
        dtRegistroCheckInOut.Columns.Add("FechayHora", GetType(System.DateTime))
        dtRegistroCheckInOut.Columns.Add("Fecha", GetType(System.DateTime))
        dtRegistroCheckInOut.Columns.Add("Hora", GetType(System.String))
        dtRegistroCheckInOut.Columns.Add("TipoAsistencia", GetType(System.Int32))
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( FormateaGrid )")
    End Sub

End Class
