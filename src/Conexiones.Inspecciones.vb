Imports System.Data.SqlClient
Imports System.Globalization

''' <summary>
''' Routines of the inspection screens: machinery checklists (FrmAbcInspeccionMaquinaria) and
''' daily inspections under a service contract (FrmInspeccionDiaria).
''' </summary>
Partial Public Module Conexiones

    ''' <summary>
    ''' Deletes the checklist sdatos(0) Serie, sdatos(1) Folio and frees its folio. Returns
    ''' (0) = "0" on success, "1" when nothing was deleted or the statement failed.
    ''' </summary>
    Public Function SP_DeleteInspeccionMaq(sdatos As Array) As String()
        ' Three slots are returned: (0) the code, (1) the message when the checklist is missing or
        ' a statement fails, and (2), which this function leaves Nothing.
        Dim sResultado(2) As String
        Dim COM_SelCmd As SqlCommand = Nothing
        Dim iRenglones As Integer

        ' From here on, any exception jumps to Error_. Error_ fills the result and shows a message
        ' box, so nothing is raised to the caller.
        On Error GoTo Error_
        ' The code starts as failure, so every path that does not reach the success branch returns
        ' "1".
        sResultado(0) = "1"

        COM_SelCmd = New SqlCommand("Delete From InspeccionMaq Where Serie = @Serie And Folio = @Folio", Glb_cnnServer)
        COM_SelCmd.Parameters.AddWithValue("@Serie", Trim(sdatos(0)))
        ' The folio is bound as it comes in sdatos(1), without trimming or conversion, so the
        ' caller's value decides the parameter's type.
        COM_SelCmd.Parameters.AddWithValue("@Folio", sdatos(1))
        iRenglones = COM_SelCmd.ExecuteNonQuery()

        ' The folio is released only when a checklist row was really deleted. Deleting an unknown
        ' Serie/Folio therefore leaves Folios_InspeccionMAQ untouched.
        If iRenglones > 0 Then
            ' Usado = 0 applies only to the row with the same Serie and Folio that was just
            ' deleted.
            COM_SelCmd = New SqlCommand("Update Folios_InspeccionMAQ Set Usado = 0 Where Serie = @Serie And Folio = @Folio", Glb_cnnServer)
            COM_SelCmd.Parameters.AddWithValue("@Serie", Trim(sdatos(0)))
            COM_SelCmd.Parameters.AddWithValue("@Folio", sdatos(1))
            COM_SelCmd.ExecuteNonQuery()
            sResultado(0) = "0"
        Else
            sResultado(1) = "Check List no localizado"
        End If

        SP_DeleteInspeccionMaq = sResultado
        COM_SelCmd = Nothing
        Exit Function
' This is reached when either statement fails. (1) then carries the error text, so the caller can
' show or record it.
Error_:
        COM_SelCmd = Nothing
        sResultado(0) = "1"
        sResultado(1) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_DeleteInspeccionMaq")
        SP_DeleteInspeccionMaq = sResultado
    End Function

    ''' <summary>
    ''' Adds the values of the daily-inspection slots 0..34 (FrmInspeccionDiaria.Insertar and
    ''' Actualizar) to a command as @p0..@p34.
    ''' </summary>
    Private Sub ParametrosInspeccionDiaria(Cmd As SqlCommand, Campos As Array)
        ' Slot N must match the N-th name of sColumnasInspeccionDiaria. The insert's VALUES list
        ' and the update's SET list both pair @pN with that name.
        Cmd.Parameters.AddWithValue("@p0", Trim(Campos(0)))
        ' Val reads only the leading number of the text. Blank or non-numeric text gives 0 instead
        ' of an error, and "12abc" binds 12.
        Cmd.Parameters.AddWithValue("@p1", CInt(Val(Campos(1))))
        ' The text must have exactly the layout yyyy/MM/dd. Any other layout throws a
        ' FormatException, which neither the insert nor the update catches, so it reaches the
        ' caller's handler.
        Cmd.Parameters.AddWithValue("@p2", DateTime.ParseExact(Campos(2), "yyyy/MM/dd", CultureInfo.InvariantCulture))
        Cmd.Parameters.AddWithValue("@p3", CInt(Val(Campos(3))))
        Cmd.Parameters.AddWithValue("@p4", Trim(Campos(4)))
        Cmd.Parameters.AddWithValue("@p5", Trim(Campos(5)))
        Cmd.Parameters.AddWithValue("@p6", Trim(Campos(6)))
        Cmd.Parameters.AddWithValue("@p7", Trim(Campos(7)))
        ' TotalHorasExtra goes through Val as well, so a blank field is stored as 0.
        Cmd.Parameters.AddWithValue("@p8", CDec(Val(Campos(8))))
        ' Slots 9 to 31 are the 23 checklist flags, NivelesAceite through MandosDireccion. CBool
        ' accepts "True", "False" or numeric text, and throws on a blank string.
        For i As Integer = 9 To 31
            Cmd.Parameters.AddWithValue("@p" & i, CBool(Campos(i)))
        Next
        ' MtoCorrectivo (slot 32) and Id_Usuario (slot 33) are bound as trimmed text.
        Cmd.Parameters.AddWithValue("@p32", Trim(Campos(32)))
        Cmd.Parameters.AddWithValue("@p33", Trim(Campos(33)))
        ' Fum needs the date with a 24-hour time. Text without the seconds, or in any other
        ' layout, throws.
        Cmd.Parameters.AddWithValue("@p34", DateTime.ParseExact(Campos(34), "yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture))
    End Sub

    Private Const sColumnasInspeccionDiaria As String =
        "Contrato,Id_Maquinaria,Fecha,Id_Empleado,HoraEnrada,HoraSalida,HorasExtraInicio,HorasExtraFin,TotalHorasExtra," &
        "NivelesAceite,Anticongelante,SistemaHidraulico,ArranqueMotor,SopleteoFiltrosAire,SopleteoRadiador,Engrasado," &
        "Motor_Filtro,Motor_Aceite,Hidraulico_Filtro,Hidraulico_Aceite,Diferencial_Aceite,Transmision_Filtro,Transmision_Aceite," &
        "AC_Filtro,Mandos_Aceite,SistElectrico,SistHidraulico,PuentesTransmision,Frenos,Motor,Carroceria,MandosDireccion," &
        "MtoCorrectivo,Id_Usuario,Fum"

    ''' <summary>
    ''' Registers a daily inspection from Campos(0..35) (35 = Horas). Returns (0) = the contract.
    ''' A failure raises the error to the caller's handler.
    ''' </summary>
    Public Function SP_InsertaInspeccionesDiarias(Campos As Array) As String()
        ' Only (0) is filled; (1) and (2) stay Nothing.
        Dim sResultado(2) As String
        Dim sValores As String = ""
        ' This builds "@p0,@p1,...,@p34,". The trailing comma is followed by the @Horas
        ' placeholder appended to the statement.
        For i As Integer = 0 To 34
            sValores = sValores & "@p" & i & ","
        Next

        ' No value is written to the id column here, and the caller gets back only the contract,
        ' not the new inspection's id.
        Dim Cmd As New SqlCommand("Insert Into ServiciosContratoInspeccion (" & sColumnasInspeccionDiaria & ",Horas) Values (" & sValores & "@Horas)", Glb_cnnServer)
        ParametrosInspeccionDiaria(Cmd, Campos)
        ' Horas is slot 35 in the insert, but slot 36 in the update, where slot 35 holds the id.
        Cmd.Parameters.AddWithValue("@Horas", CDec(Val(Campos(35))))
        Cmd.ExecuteNonQuery()
        Cmd = Nothing

        sResultado(0) = Trim(Campos(0))
        Return sResultado
    End Function

    ''' <summary>
    ''' Updates the daily inspection Campos(35) (id) from Campos(0..34) and Campos(36) = Horas.
    ''' Returns (0) = the contract. A failure, or no inspection with that id, raises an error.
    ''' </summary>
    Public Function SP_ModificarInspeccionesDiarias(Campos As Array) As String()
        Dim sResultado(2) As String
        Dim sAsignaciones As String = ""
        ' Splitting the constant gives the names in slot order, so name i pairs with @pi.
        Dim sNombres() As String = sColumnasInspeccionDiaria.Split(","c)
        For i As Integer = 0 To 34
            ' For example, i = 2 adds "Fecha = @p2,". The final trailing comma leads into "Horas =
            ' @Horas".
            sAsignaciones = sAsignaciones & sNombres(i) & " = @p" & i & ","
        Next

        Dim Cmd As New SqlCommand("Update ServiciosContratoInspeccion Set " & sAsignaciones & "Horas = @Horas Where id = @id", Glb_cnnServer)
        ParametrosInspeccionDiaria(Cmd, Campos)
        Cmd.Parameters.AddWithValue("@Horas", CDec(Val(Campos(36))))
        Cmd.Parameters.AddWithValue("@id", CInt(Val(Campos(35))))
        ' Zero affected rows means no inspection has that id. vbObjectError + 1 gives this error a
        ' number of its own, apart from the database errors.
        If Cmd.ExecuteNonQuery() <= 0 Then
            Err.Raise(vbObjectError + 1, "SP_ModificarInspeccionesDiarias", "La inspeccion diaria " & Trim(Campos(35)) & " no fue localizada")
        End If
        Cmd = Nothing

        sResultado(0) = Trim(Campos(0))
        Return sResultado
    End Function

    ''' <summary>
    ''' Cancels (removes) the daily inspection Inspec(0) (id). Returns (0) = the id. A failure, or
    ''' no inspection with that id, raises an error.
    ''' </summary>
    Public Function SP_CancelarInspeccionesDiarias(Inspec As Array) As String()
        Dim sResultado(2) As String

        Dim Cmd As New SqlCommand("Delete From ServiciosContratoInspeccion Where id = @id", Glb_cnnServer)
        ' Val turns a non-numeric id into 0. The delete then reports the inspection as not found,
        ' unless a row has id 0.
        Cmd.Parameters.AddWithValue("@id", CInt(Val(Inspec(0))))
        If Cmd.ExecuteNonQuery() <= 0 Then
            Err.Raise(vbObjectError + 1, "SP_CancelarInspeccionesDiarias", "La inspeccion diaria " & Trim(Inspec(0)) & " no fue localizada")
        End If
        Cmd = Nothing

        sResultado(0) = Trim(Inspec(0))
        Return sResultado
    End Function

    ''' <summary>
    ''' Reads one daily inspection with the columns of dsTaller.dtInspeccionDiaria, for the
    ''' rptInspeccionDiaria report.
    ''' </summary>
    Public Function SP_ConsultarInspeccionesDiarias(ByVal Id As Integer) As SqlDataReader
        ' Every join is inner. An inspection whose machine has no matching client, brand or model
        ' row, or whose employee is missing, returns no row at all.
        Dim Sql As String = ""
        Sql = Sql & " Select SC.Id_Maquinaria, SC.Contrato, SC.Fecha, C.Nombre as Cliente, C.Id_Cliente, NE.Nombre as Empleado, SC.Id_Empleado,"
        Sql = Sql & " MO.Modelo, MA.Marca, SC.HoraEnrada, SC.HoraSalida, SC.HorasExtraInicio, SC.HorasExtraFin, SC.TotalHorasExtra,"
        Sql = Sql & " SC.NivelesAceite, SC.Anticongelante, SC.SistemaHidraulico, SC.ArranqueMotor, SC.SopleteoFiltrosAire, SC.SopleteoRadiador,"
        Sql = Sql & " SC.Engrasado, SC.Motor_Filtro, SC.Motor_Aceite, SC.Hidraulico_Filtro, SC.Hidraulico_Aceite, SC.Diferencial_Aceite,"
        Sql = Sql & " SC.Transmision_Filtro, SC.Transmision_Aceite, SC.AC_Filtro, SC.Mandos_Aceite, SC.SistElectrico, SC.SistHidraulico,"
        Sql = Sql & " SC.PuentesTransmision, SC.Frenos, SC.Motor, SC.Carroceria, SC.MandosDireccion, SC.MtoCorrectivo, SC.id as ID, SC.Horas"
        Sql = Sql & " From ServiciosContratoInspeccion SC"
        Sql = Sql & " Inner Join Maquinaria M on SC.Id_Maquinaria = M.Id_Maquinaria"
        Sql = Sql & " Inner Join Clientes C on M.Id_Cliente = C.Id_Cliente"
        Sql = Sql & " Inner Join Marcas MA on M.Id_Marca = MA.Id_Marca"
        Sql = Sql & " Inner Join ModeloMaquinaria MO on M.Id_Modelo = MO.Id_Modelo"
        Sql = Sql & " Inner Join Nom_Empleados NE on SC.Id_Empleado = NE.Id_Empleado"
        Sql = Sql & " Where SC.id = @id"

        ' While the reader is open it keeps Glb_cnnServer busy. The caller has to close it before
        ' that connection runs another command, unless the connection allows multiple active
        ' result sets.
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@id", Id)
        Return Cmd.ExecuteReader()
    End Function

End Module
