Imports System.Data.SqlClient
Partial Module VOficina

    ''' <summary>
    ''' Looks up a branch's Id_Sucursal from its company and branch code. It returns "" in three
    ''' cases: when no row matches, when the stored id is null or blank, or when an error occurs.
    ''' Only the blank-id case and the error case show a message.
    ''' </summary>
    Function pubTraerIdSucursal(ByVal Id_Empresa As String, ByVal Cve_sucursal As String) As String
        On Error GoTo Err_Traerid
        Dim strS As String

        pubTraerIdSucursal = ""

        strS = " Select Id_Sucursal      "
        strS += " From  Sucursales  "
        strS += " Where Id_empresa  = @Id_Empresa "
        strS += " And   Clave       = @Clave"

        Dim sm_ComD As New SqlCommand(strS, Glb_cnnServer)
        sm_ComD.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        sm_ComD.Parameters.AddWithValue("@Clave", Trim(Cve_sucursal))

        Dim sm_Reader As SqlDataReader = sm_ComD.ExecuteReader

        ' A missing branch returns the "" set above without warning, so callers must treat an
        ' empty result as "not found".
        If sm_Reader.HasRows = False Then
            sm_Reader.Close()
            sm_Reader = Nothing
            Exit Function
        End If

        sm_Reader.Read()
        ' OrElse short-circuits, so Trim is never applied to a DBNull value. A value made only of
        ' spaces counts as blank too.
        If IsDBNull(sm_Reader!id_Sucursal) OrElse Len(Trim(sm_Reader!id_Sucursal)) = 0 Then
            sm_Reader.Close()
            sm_Reader = Nothing
            MsgBox("La clave de la sucursal '" & Cve_sucursal & "' de la empresa '" & Id_Empresa & "'" & Chr(13) & _
                   "no tiene valor alguno y no se le puede asignar este valor nulo" & Chr(13) & _
                   "a la póliza asigne un valor a la clave de la empresa en la base " & Chr(13) & _
                   "de datos del sistema y vuelva a ésta opción para generar la clave.", _
                   MsgBoxStyle.Critical, "Clave de Sucursal Incorrecta")
            Exit Function
        End If

        pubTraerIdSucursal = Trim(sm_Reader!id_Sucursal)
        sm_Reader.Close()
        sm_Reader = Nothing
        Exit Function

Err_Traerid:
        MsgBox(Err.Description, MsgBoxStyle.Critical, _
                "Error al Traer el Id de Sucursal")
        Exit Function
    End Function

    ''' <summary>
    ''' Moves Fecha forward to the next weekday named in DiaPago, by 0 to 6 days. DiaPago is one day
    ''' name or two joined by "-". Fecha comes back unchanged when DiaPago is blank, is
    ''' "vencimiento" in any case, or names no recognised day.
    ''' </summary>
    Function pubDiaPago(ByVal Fecha As Date, ByVal DiaPago As String) As Date
        'Regresa fecha de pago de Compras y Cuentas por Pagar
        On Error Resume Next

        pubDiaPago = Fecha

        If IsDBNull(Fecha) Then Exit Function
        If Len(Trim(DiaPago)) = 0 Then Exit Function
        If LCase(DiaPago) = "vencimiento" Then Exit Function

        Dim DiaSem As Integer, DiasParaPG As Integer


        DiasParaPG = 0
        ' With the default first day of week (Sunday), DatePart "w" gives 1 for Sunday through 7
        ' for Saturday. This is the same numbering pubNumDia returns, so the two can be subtracted
        ' directly.
        DiaSem = DatePart("w", Fecha)

        Dim mPos As Integer, Dia1 As Integer, Dia2 As Integer, DiaC As Integer
        mPos = InStr(DiaPago, "-")

        If mPos = 0 Then
            Dia1 = 0
            Dia1 = pubNumDia(DiaPago)
            If Dia1 = 0 Then Exit Function
            ' Days forward to the wanted weekday, wrapping past Saturday. Example: Fecha on a
            ' Thursday (5) with "lunes" (2) gives 7 - (5 - 2) = 4, a Monday. A date already on the
            ' pay day gives 0 and is kept.
            If DiaSem > Dia1 Then
                DiasParaPG = 7 - (DiaSem - Dia1)
            Else
                DiasParaPG = Dia1 - DiaSem
            End If
        Else
            ' Each side of the "-" is resolved on its own. A side that pubNumDia does not
            ' recognise yields 0 and is then ignored, so "lun-xyz" behaves like "lun".
            Dia1 = pubNumDia(Mid(DiaPago, 1, mPos - 1))
            Dia2 = pubNumDia(Mid(DiaPago, mPos + 1))
            If Dia1 = 0 And Dia2 = 0 Then Exit Function
            If Dia1 > 0 Then
                If DiaSem > Dia1 Then
                    DiasParaPG = 7 - (DiaSem - Dia1)
                Else
                    DiasParaPG = Dia1 - DiaSem
                End If
            End If
            If Dia2 > 0 Then
                If DiaSem > Dia2 Then
                    DiaC = 7 - (DiaSem - Dia2)
                Else
                    DiaC = Dia2 - DiaSem
                End If
            End If
            ' With two valid days the smaller offset wins, giving the nearer of the two. Example:
            ' a Wednesday (4) with "lun-vie": lunes needs 7 - (4 - 2) = 5, viernes needs 6 - 4 =
            ' 2, so the result is 2 days later, a Friday.
            If Dia2 > 0 Then
                If Dia1 > 0 Then
                    If DiaC < DiasParaPG Then
                        DiasParaPG = DiaC
                    End If
                Else
                    DiasParaPG = DiaC
                End If
            End If
        End If
        pubDiaPago = DateAdd(DateInterval.Day, DiasParaPG, Fecha)

    End Function
    ''' <summary>
    ''' Only the first three letters, lowercased, are compared against unaccented abbreviations. So
    ''' "Sábado" gives "sáb" and returns 0, as does any unmatched or short text.
    ''' </summary>
    Function pubNumDia(ByVal NombreDia As String) As Integer
        'Convierte Dia a Numero
        pubNumDia = 0
        Select Case LCase(Mid(NombreDia, 1, 3))
            Case "dom" : pubNumDia = 1
            Case "lun" : pubNumDia = 2
            Case "mar" : pubNumDia = 3
            Case "mie" : pubNumDia = 4
            Case "jue" : pubNumDia = 5
            Case "vie" : pubNumDia = 6
            Case "sab" : pubNumDia = 7
        End Select

    End Function
    ''' <summary>
    ''' Fills Combo with the Tipo values of OperacionesInv rows whose EnUso is 'SI', filtered by
    ''' company when one is given. With no branch, Distinct merges the types of all branches. With a
    ''' branch, there is no Distinct, and each row for that branch is listed.
    ''' </summary>
    Sub pubRellenarOperacionesInvOFI(ByRef Combo As ComboBox, ByVal Todas As Boolean, _
                Optional ByVal Id_Sucursal As String = "", Optional ByVal Id_Empresa As String = "")
        'Rellena cualquier combo con las operaciones en uso
        On Error GoTo Err_Operaciones

        Dim strSql As String = ""
        If Id_Sucursal = "" Then
            strSql = "Select Distinct Tipo From OperacionesInv "
            strSql += " Where EnUso = 'SI'"
            If Id_Empresa <> "" Then
                strSql += " And Id_empresa = @Id_Empresa"
            End If
            strSql += " Order By tipo"
        Else
            strSql = "Select Tipo From Operacionesinv "
            strSql += " Where id_sucursal = @Id_Sucursal"
            strSql += " And EnUso = 'SI'"
            If Id_Empresa <> "" Then
                strSql += " And Id_empresa = @Id_Empresa"
            End If
            strSql += " Order By Tipo "
        End If
        ' The combo is cleared before the query runs, so an error leaves it empty or partly
        ' filled. Unlike the series and type fillers, no item is selected afterwards.
        Combo.Items.Clear()

        If Todas Then
            Combo.Items.Add("TODOS")
        End If

        Dim sm_ComDat As New SqlCommand(strSql, Glb_cnnServer)
        ' Parameters are added only when the text references them, mirroring the conditions that
        ' built strSql.
        If Id_Sucursal <> "" Then
            sm_ComDat.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
        End If
        If Id_Empresa <> "" Then
            sm_ComDat.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        End If

        Dim sm_RegDat As SqlDataReader = sm_ComDat.ExecuteReader

        If sm_RegDat.HasRows = True Then
            Do While sm_RegDat.Read
                Combo.Items.Add(Trim(sm_RegDat!Tipo))
            Loop
        End If
        sm_RegDat.Close()
        sm_RegDat = Nothing
        sm_ComDat = Nothing
        Exit Sub

Err_Operaciones:
        If sm_RegDat IsNot Nothing AndAlso Not sm_RegDat.IsClosed Then sm_RegDat.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Rellenar Combo de Operaciones")
    End Sub
    ''' <summary>
    ''' Finds the last day of a month by taking the first day of the following month and subtracting
    ''' one day. That works for any month length and for leap years.
    ''' </summary>
    Function pubUltFechaMes(ByVal Mes As Integer, ByVal Año As Integer) As Date

        pubUltFechaMes = Date.Now
        On Error Resume Next

        ' A month outside 1 to 12 is treated as January, and a year before 1900 is raised to 1900.
        If Mes < 1 Or Mes > 12 Then Mes = 1
        If Año < 1900 Then Año = 1900
        Mes = Mes + 1
        ' December rolls over. Mes 12 becomes 13, then wraps to 1 with Año + 1, so the first of
        ' January minus one day gives 31 December of the requested year.
        If Mes > 12 Then
            Mes = 1
            Año = Año + 1
        End If

        ' The text is built day-first, so CDate relies on a culture that reads dd/MM.
        pubUltFechaMes = CDate("01/" & Mes & "/" & Año)
        pubUltFechaMes = DateAdd(DateInterval.Day, -1, pubUltFechaMes)

    End Function
    ''' <summary>
    ''' Returns the trimmed Nombre of the family identified by division, department and family. It
    ''' returns "" when none matches or on error, and only the error case shows a message.
    ''' </summary>
    Function DameNombreFamilia(ByVal Division As String, ByVal Depto As String, ByVal Familia As String) As String
        On Error GoTo Err_DameNomfam
        Dim sm_ComDat As SqlCommand, sm_RegDat As SqlDataReader
        Dim strSql As String

        strSql = ""
        strSql += " Select Nombre From Familias "
        strSql += " Where Division = @Division "
        strSql += " And Depto      = @Depto    "
        strSql += " And Familia    = @Familia  "

        sm_ComDat = New SqlCommand(strSql, Glb_cnnServer)
        sm_ComDat.Parameters.AddWithValue("@Division", Trim(Division))
        sm_ComDat.Parameters.AddWithValue("@Depto", Trim(Depto))
        sm_ComDat.Parameters.AddWithValue("@Familia", Trim(Familia))

        sm_RegDat = sm_ComDat.ExecuteReader

        DameNombreFamilia = ""
        If sm_RegDat.HasRows = True Then
            sm_RegDat.Read()
            DameNombreFamilia = Trim(sm_RegDat!Nombre)
            sm_RegDat.Close()
            sm_RegDat = Nothing
            sm_ComDat = Nothing
        Else
            sm_RegDat.Close()
            sm_RegDat = Nothing
            sm_ComDat = Nothing
        End If
        Exit Function

Err_DameNomfam:
        If sm_RegDat IsNot Nothing AndAlso Not sm_RegDat.IsClosed Then sm_RegDat.Close()
        sm_ComDat = Nothing
        sm_RegDat = Nothing
        DameNombreFamilia = ""
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( DameNombreFamilia )")
        Exit Function
    End Function
    ''' <summary>
    ''' Builds "account  -  name" for the company's 'SALIDA' account assignment. The family code is
    ''' matched against AfContable.Tipo, and CuentasCtb supplies the account name. Only the first
    ''' row is read. It returns "" when nothing matches or on error.
    ''' </summary>
    Function DameCuentaConsumoFamilia(ByVal Id_Empresa As String, ByVal Familia As String) As String
        On Error GoTo Err_DameCuenta
        Dim sm_ComDat As SqlCommand, sm_RegDat As SqlDataReader
        Dim strSql As String

        strSql = ""
        strSql += " Select Af.Cuenta, C.Nombre                "
        strSql += " From AfContable Af, CuentasCtb C          "
        strSql += " Where Af.Id_Empresa   = C.Id_Empresa      "
        strSql += " And Af.Cuenta         = C.Id_CuentaCtb    "

        strSql += " And Af.id_Empresa     = @Id_Empresa"
        strSql += " And Af.Tipo           = @Tipo    "
        strSql += " And Af.AfContable     = 'SALIDA'          "

        sm_ComDat = New SqlCommand(strSql, Glb_cnnServer)
        sm_ComDat.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        sm_ComDat.Parameters.AddWithValue("@Tipo", Trim(Familia))

        sm_RegDat = sm_ComDat.ExecuteReader

        DameCuentaConsumoFamilia = ""
        If sm_RegDat.HasRows = True Then
            sm_RegDat.Read()
            DameCuentaConsumoFamilia = Trim(sm_RegDat!Cuenta) & "  -  " & Trim(sm_RegDat!Nombre)
            sm_RegDat.Close()
            sm_RegDat = Nothing
            sm_ComDat = Nothing
        Else
            sm_RegDat.Close()
            sm_RegDat = Nothing
            sm_ComDat = Nothing
        End If
        Exit Function

Err_DameCuenta:
        If sm_RegDat IsNot Nothing AndAlso Not sm_RegDat.IsClosed Then sm_RegDat.Close()
        sm_ComDat = Nothing
        sm_RegDat = Nothing
        DameCuentaConsumoFamilia = ""
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( DameCuentaConsumoFamilia )")
        Exit Function
    End Function
    ''' <summary>
    ''' Checks that an Existencias row exists for the company, article and store, running on Transa
    ''' when one is given. If the row is missing and DarAlta is True, it inserts a zeroed row
    ''' through Inserta_ExistenciasOFI. It returns True when the row existed or was inserted. It
    ''' returns False when the row is missing and DarAlta is False, when the insert fails, or on
    ''' error.
    ''' </summary>
    Public Function pubRevisaExistenciasOFI(ByVal Articulo As String, ByVal Tienda As String, ByVal Empresa As String, _
                                             Optional ByVal DarAlta As Boolean = True, _
                                             Optional ByVal Transa As SqlTransaction = Nothing) As Boolean
        'Rutina que revisa que exista el registro en la tabla de Existencias
        On Error GoTo Err_Exist

        Dim mRetVal As Boolean = False
        Dim strValores As String

        strValores = ""

        strValores += " Select Articulo From Existencias              "

        strValores += " Where Id_empresa  = @Id_Empresa   "
        strValores += " And Articulo      = @Articulo  "
        strValores += " And Tienda        = @Tienda    "

        Dim cmdComLoc = New SqlClient.SqlCommand(strValores, Glb_cnnServer, Transa)
        cmdComLoc.Parameters.AddWithValue("@Id_Empresa", Trim(Empresa))
        cmdComLoc.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        cmdComLoc.Parameters.AddWithValue("@Tienda", Trim(Tienda))
        Dim rdrReader = cmdComLoc.ExecuteReader

        If rdrReader.HasRows = False Then
            If DarAlta = True Then
                strValores = ""
                ' The values are inlined into the Insert text, so single quotes are doubled in
                ' each key.
                strValores += "'" & Replace(Trim(Empresa), "'", "''") & "',"
                strValores += "'" & Replace(Articulo, "'", "''") & "',"
                strValores += "'" & Replace(Tienda, "'", "''") & "',"
                ' These first eight zeros fill Existencia through Pedtransit, in the column order
                ' of Inserta_ExistenciasOFI. The 21 values must stay aligned with that list.
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                ' This placeholder date fills Fecentrega. The two later ones fill Ultentrada and
                ' Ultsalida, and the zeros between and after them fill Minimo, Maximo and Reorden,
                ' then Entanual through Cantidadbase.
                strValores += "'01/01/1900',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'01/01/1900',"
                strValores += "'01/01/1900',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0',"
                strValores += "'0'"

                ' A result of 0 or -1 exits here, and the function then returns False, the Boolean
                ' default.
                If Inserta_ExistenciasOFI(strValores, Transa) <= 0 Then
                    rdrReader.Close()
                    rdrReader = Nothing
                    Exit Function
                Else
                    rdrReader.Close()
                    Return True
                End If

            Else
                rdrReader.Close()
                Return False
            End If
        Else
            rdrReader.Close()
            rdrReader = Nothing
            cmdComLoc = Nothing
            Return True
        End If
        Exit Function

Err_Exist:
        pubRevisaExistenciasOFI = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Revisar Existencias")
        Exit Function
    End Function
    ''' <summary>
    ''' SqlValores must be a ready-made, comma-separated list of 21 values in exactly the column
    ''' order below, with text already quoted. The insert runs on Transa. The function returns the
    ''' rows inserted, or -1 after showing the error.
    ''' </summary>
    Public Function Inserta_ExistenciasOFI(ByVal SqlValores As String, _
                                            ByVal Transa As SqlTransaction) As Integer
        'Inserta registro en Existencias
        On Error GoTo Err_Inserta_Exist
        Dim cmdComLoc As SqlCommand, strSql As String

        Dim strValores As String = ""
        strValores += " Id_empresa,   "
        strValores += " Articulo,     "
        strValores += " Tienda,       "
        strValores += " Existencia,   "
        strValores += " Disponible,   "
        strValores += " Apartado,     "
        strValores += " Separado,     "
        strValores += " Costoultimo,  "
        strValores += " Costoprom,    "
        strValores += " Saldocosto,   "
        strValores += " Pedtransit,   "
        strValores += " Fecentrega,   "
        strValores += " Minimo,       "
        strValores += " Maximo,       "
        strValores += " Reorden,      "
        strValores += " Ultentrada,   "
        strValores += " Ultsalida,    "
        strValores += " Entanual,     "
        strValores += " Salanual,     "
        strValores += " Pedprov,      "
        strValores += " Cantidadbase  "

        Inserta_ExistenciasOFI = 0

        strSql = "Insert Into Existencias (" & strValores & ") Values (" & SqlValores & ")"

        cmdComLoc = New SqlCommand(strSql, Glb_cnnServer, Transa)

        ' The row count is also stored in NetVariables.RecAfe, where it stays after the call.
        NetVariables.RecAfe = cmdComLoc.ExecuteNonQuery

        Inserta_ExistenciasOFI = CInt(NetVariables.RecAfe)
        Exit Function

Err_Inserta_Exist:
        MsgBox(Err.Description, vbCritical, "Proceso de Existencias")
        Inserta_ExistenciasOFI = -1
        Exit Function
    End Function
    ''' <summary>
    ''' The same contract as Inserta_ExistenciasOFI, but for NetExistencias. SqlValores must hold 16
    ''' values in the column order below.
    ''' </summary>
    Public Function Inserta_NetExistenciasOFI(ByVal SqlValores As String, _
                                             ByVal Transa As SqlTransaction) As Integer
        'Inserta logico de Existencias.
        On Error GoTo Err_Inserta_Exist
        Dim cmdComLoc As SqlCommand, strSql As String

        Dim strValores As String = ""
        strValores += " Id_empresa,   "
        strValores += " Articulo,     "
        strValores += " Tienda,       "
        strValores += " Existencia,   "
        strValores += " Disponible,   "
        strValores += " CostoUltimo,  "
        strValores += " CostoProm,    "
        strValores += " Saldocosto,   "
        strValores += " Minimo,       "
        strValores += " Maximo,       "
        strValores += " Reorden,      "
        strValores += " UltEntrada,   "
        strValores += " UltSalida,    "
        strValores += " CostoPromAnt, "
        strValores += " FechaCambio,  "
        strValores += " Arancel       "

        Inserta_NetExistenciasOFI = 0

        strSql = "Insert Into NetExistencias (" & strValores & ") Values (" & SqlValores & ") "

        cmdComLoc = New SqlCommand(strSql, Glb_cnnServer, Transa)

        NetVariables.RecAfe = cmdComLoc.ExecuteNonQuery

        Inserta_NetExistenciasOFI = CInt(NetVariables.RecAfe)
        Exit Function

Err_Inserta_Exist:
        MsgBox(Err.Description, vbCritical, "Proceso de Existencias")
        Inserta_NetExistenciasOFI = -1
        Exit Function
    End Function
    ''' <summary>
    ''' Returns the number of Familias rows matching division, department and family, which is 0
    ''' when none match. The function declares no return type, so it returns Object. It has no error
    ''' handler, so a failed query raises to the caller.
    ''' </summary>
    Function RevisaFamilia(ByVal Division As String, ByVal Depto As String, ByVal Familia As String)
        Dim strS As String

        strS = ""
        strS += " Select CoalEsce (Count(*),0) As Cuenta        "
        strS += " From Familias     "
        strS += " Where Division    = @Division  "
        strS += " And Depto         = @Depto     "
        strS += " And Familia       = @Familia   "

        Dim sm_ComD As New SqlCommand(strS, Glb_cnnServer)
        sm_ComD.Parameters.AddWithValue("@Division", Trim(Division))
        sm_ComD.Parameters.AddWithValue("@Depto", Trim(Depto))
        sm_ComD.Parameters.AddWithValue("@Familia", Trim(Familia))

        RevisaFamilia = CInt(sm_ComD.ExecuteScalar)

        sm_ComD = Nothing

    End Function
    ''' <summary>
    ''' The type is trimmed and uppercased before matching. Only the listed codes count as
    ''' "ENTRADA", and any other value, including blank or unknown codes, is "SALIDA".
    ''' </summary>
    Public Function pub_TipoMovInv(ByVal Tipo As String) As String
        'Indica Entrada o salida
        On Error Resume Next

        Select Case UCase(Trim(Tipo))
            Case "NCRED", "NCREDITO", "DEVOLUCION", "TRAREC", "ENTRAD", "RECPED", "DEVOLU", "ENTPROD"
                pub_TipoMovInv = "ENTRADA"
            Case Else
                pub_TipoMovInv = "SALIDA"
        End Select

    End Function
    ''' <summary>
    ''' SqlValores must supply the seven values in the numbered order below, already quoted. No
    ''' transaction is passed, so the command runs without one. The function returns the rows
    ''' inserted, or -1 after showing the error.
    ''' </summary>
    Public Function Inserta_AclaracionOFI(ByVal SqlValores As String) As Integer
        ' Inserta Aclaracion
        On Error GoTo Err_Inserta_Aclara

        Dim strValores As String, strSql As String
        strValores = ""

        strValores += " folio_aclaracion, "      '0
        strValores += " tipo,             "      '1
        strValores += " cve_documento,    "      '2
        strValores += " concepto,         "      '3
        strValores += " estatus,          "      '4
        strValores += " id_usuario,       "      '5
        strValores += " fum               "      '6

        strSql = "Insert InTo Aclaraciones (" & strValores & ") Values (" & SqlValores & ")"

        Dim cmdComLoc As New SqlCommand(strSql, Glb_cnnServer)

        NetVariables.RecAfe = cmdComLoc.ExecuteNonQuery

        ' Return leaves before the error label, so the -1 branch runs only when the insert raises
        ' an error.
        Return CInt(NetVariables.RecAfe)

Err_Inserta_Aclara:
        MsgBox(Err.Description, vbCritical, "Inserta Aclaracion Ofi")
        Inserta_AclaracionOFI = -1
    End Function

End Module
