Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports ThoughtWorks.QRCode.Codec
Imports eTools
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module VOficina

    ''' <summary>
    ''' Looks up one accounting account by company and account id and reports whether it exists. The
    ''' name, affectable flag and deactivated flag go into the shared NetVariables fields instead of
    ''' being returned, so callers read NomCuenta, Afe and Baja right after a True result.
    ''' </summary>
    Public Function DatosCuentaCtb(ByVal id_Empresa As String, _
                                      ByVal Id_CuentaCtb As String) As Boolean
        On Error GoTo Err_DatosCuentaCtb

        Dim sSql As String = ""
        ' The coalesce defaults mean a found row never yields nulls: a missing name becomes an
        ' empty string, and missing Afectable or Baja values become "NO".
        sSql = sSql & " Select coalesce(Nombre,'') as Nombre, coalesce(Afectable,'NO') as Afectable, coalesce(Baja,'NO') as Baja From CuentasCtb    "
        sSql = sSql & " Where Id_Empresa = @Id_Empresa     "
        sSql = sSql & " And Id_CuentaCtb = @Id_CuentaCtb   "

        Dim Cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(id_Empresa))
        Cmd.Parameters.AddWithValue("@Id_CuentaCtb", Trim(Id_CuentaCtb))
        Dim Rs As SqlClient.SqlDataReader

        Rs = Cmd.ExecuteReader
        ' The outputs are reset before the read, so a lookup that finds no row leaves an empty
        ' name and "NO" flags rather than values from an earlier call.
        DatosCuentaCtb = False
        NetVariables.NomCuenta = ""
        NetVariables.Afe = "NO"
        NetVariables.Baja = "NO"

        If Rs.HasRows Then
            ' Only the first row is read; if company and account id were not unique, any extra
            ' rows would be ignored.
            Rs.Read()
            NetVariables.NomCuenta = Trim(Rs("Nombre"))
            NetVariables.Afe = Trim(Rs("Afectable"))
            NetVariables.Baja = Trim(Rs("Baja"))
            DatosCuentaCtb = True
        End If

        Rs.Close()

        Cmd = Nothing
        Rs = Nothing

        Exit Function

' On any error the function returns False and shows the message, and the NetVariables fields keep
' whatever values they held when the failure happened.
Err_DatosCuentaCtb:
        Cmd = Nothing
        Rs = Nothing
        DatosCuentaCtb = False
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( DatosCuentaCtb )")
    End Function
    ''' <summary>
    ''' Overwrites the cost and status of one article for a given year and month in AlimCostos. It
    ''' can join the caller's transaction through Transa, so a batch of month updates can be
    ''' committed or rolled back together.
    ''' </summary>
    Public Function ActualizaAlimCostoMes(
                                             ByVal Año As String, _
                                             ByVal Mes As String, _
                                             ByVal Articulo As String, _
                                             ByVal Costo As String, _
                                             ByVal Estatus As String, _
                                             Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Boolean
        On Error GoTo Err_ActualizaAlimCostoMes

        Dim sSql As String = ""
        sSql = sSql & " Update AlimCostos "
        sSql = sSql & " Set Costo  = @Costo,"
        sSql = sSql & " Estatus    = @Estatus  "
        sSql = sSql & " Where Año  = @Anio      "
        sSql = sSql & " And Mes    = @Mes      "
        sSql = sSql & " And Articulo = @Articulo"

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer(), Transa)
        ' CDec raises an error for non-numeric text, which sends control to the handler. The value
        ' is rounded to four decimals, so 12.345678 is stored as 12.3457.
        Cmd.Parameters.AddWithValue("@Costo", Math.Round(CDec(Costo), 4))
        Cmd.Parameters.AddWithValue("@Estatus", Trim(Estatus))
        Cmd.Parameters.AddWithValue("@Anio", Trim(Año))
        Cmd.Parameters.AddWithValue("@Mes", Trim(Mes))
        Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))

        Cmd.ExecuteNonQuery()

        ' This shared flag lets a caller that updates many articles check the outcome: each
        ' success sets it True and each failure sets it False.
        NetVariables.ActualizaAlimCostosTodos = True

        ' An update that matches no row still returns True, because the affected-row count is not
        ' checked.
        Return True

Err_ActualizaAlimCostoMes:
        Cmd = Nothing
        NetVariables.ActualizaAlimCostosTodos = False
        ActualizaAlimCostoMes = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaAlimCostoMes )")
    End Function

    ''' <summary>
    ''' Deletes every AlimCostos row for one year and month, across all articles, and returns True
    ''' once the statement runs.
    ''' </summary>
    Public Function EliminaCostosMensualesAlimentos(ByVal Año As String, _
                                                      ByVal Mes As String) As Boolean
        On Error GoTo Err_EliminaCostosMensualesAlimentos

        Dim sSql As String = ""
        sSql = sSql & " Delete AlimCostos "
        sSql = sSql & " Where  Año = @Anio  "
        sSql = sSql & " And    Mes = @Mes  "

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Anio", Trim(Año))
        Cmd.Parameters.AddWithValue("@Mes", Trim(Mes))

        Cmd.ExecuteNonQuery()
        Return True

Err_EliminaCostosMensualesAlimentos:
        Cmd = Nothing
        EliminaCostosMensualesAlimentos = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaCostosMensualesAlimentos )")
    End Function
    ''' <summary>
    ''' Inserts one pen's daily feeding record into AlimentacionDiaria with its head count,
    ''' percentage, date stamp and user. It returns the number of inserted rows, which is 1 on
    ''' success.
    ''' </summary>
    Public Function AgregarCorral(ByVal Fecha As String, ByVal Corral As String, _
                                     ByVal Vacas As String, ByVal Porcentaje As String, _
                                     ByVal Fum As String, ByVal Usuario As String) As Integer
        On Error GoTo Err_AgregarCorral

        Dim sSql As String = ""
        sSql = sSql & " Insert Into   "
        sSql = sSql & " AlimentacionDiaria    "
        sSql = sSql & " (Fecha,       "
        sSql = sSql & " Corral,       "
        sSql = sSql & " Noanimales,   "
        sSql = sSql & " Porcentaje,   "
        sSql = sSql & " Fum,          "
        sSql = sSql & " Id_usuario )  "
        sSql = sSql & " Values        "
        sSql = sSql & " (@Fecha,   "
        sSql = sSql & " @Corral,   "
        sSql = sSql & " @Vacas,    "
        sSql = sSql & " @Porcentaje,"
        sSql = sSql & " @Fum,      "
        sSql = sSql & " @Usuario)  "

        ' Every value is sent as trimmed text, so any conversion to the column types happens on
        ' the server.
        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Cmd.Parameters.AddWithValue("@Corral", Trim(Corral))
        Cmd.Parameters.AddWithValue("@Vacas", Trim(Vacas))
        Cmd.Parameters.AddWithValue("@Porcentaje", Trim(Porcentaje))
        Cmd.Parameters.AddWithValue("@Fum", Trim(Fum))
        Cmd.Parameters.AddWithValue("@Usuario", Trim(Usuario))
        Return Cmd.ExecuteNonQuery()

' The handler sets no return value, so the Integer result stays at its default of 0 after an
' error.
Err_AgregarCorral:
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( AgregarCorral )")
    End Function
    ''' <summary>
    ''' Inserts one ingredient weight for a group into the feeding book. Passing Tabla "PRUEBA"
    ''' writes to the trial table AlimCargaBookPrueba, and any other value writes to the live
    ''' AlimCargaBook.
    ''' </summary>
    Public Function AgregarAlimentoBook(ByVal Grupo As String, _
                                        ByVal Ingrediente As String, ByVal Peso As String, _
                                        ByVal Fum As String, ByVal Tabla As String, _
                                        Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Integer
        On Error GoTo Err_AgregarAlimentoBook

        Dim sSql As String = ""
        sSql = sSql & " Insert Into   "
        ' The table name is chosen from a fixed pair instead of being taken from the argument, so
        ' only these two tables can ever be targeted.
        If Trim(Tabla) = "PRUEBA" Then
            sSql = sSql & " AlimCargaBookPrueba       "
        Else
            sSql = sSql & " AlimCargaBook             "
        End If
        sSql = sSql & " (Grupo,       "
        sSql = sSql & " Ingrediente,  "
        sSql = sSql & " Peso,         "
        sSql = sSql & " Fum,          "
        sSql = sSql & " Id_usuario )  "
        sSql = sSql & " Values        "
        sSql = sSql & " (@Grupo,       "
        sSql = sSql & " @Ingrediente,  "
        sSql = sSql & " @Peso,         "
        sSql = sSql & " @Fum,          "
        sSql = sSql & " @Id_usuario)   "

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer(), Transa)
        Cmd.Parameters.AddWithValue("@Grupo", Trim(Grupo))
        Cmd.Parameters.AddWithValue("@Ingrediente", Trim(Ingrediente))
        Cmd.Parameters.AddWithValue("@Peso", Trim(Peso))
        Cmd.Parameters.AddWithValue("@Fum", Trim(Fum))
        ' The user id comes from the global Glb_Usuario instead of a parameter, so every row
        ' records whoever is logged in.
        Cmd.Parameters.AddWithValue("@Id_usuario", Trim(Glb_Usuario))
        Return Cmd.ExecuteNonQuery()

Err_AgregarAlimentoBook:
        ' Clearing this shared flag lets a caller that inserts a whole list of ingredients tell
        ' afterwards that at least one insert failed.
        NetVariables.InsertaIngredientesTodos = False
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( AgregarAlimentoBook )")
    End Function
    ''' <summary>
    ''' Copies the current pen configuration from Corrales into CorralesDet, stamped with the given
    ''' date, so the day's setup is kept as a dated snapshot.
    ''' </summary>
    Public Function RespaldoCorrales(ByVal Fecha As String) As Boolean
        On Error GoTo Err_RespaldoCorrales

        Dim sSql As String = ""
        ' Deleting that date's rows first makes the backup repeatable: running it twice for the
        ' same date replaces the snapshot instead of duplicating it.
        sSql = sSql & " Delete CorralesDet Where Fecha = @Fecha"
        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Cmd.ExecuteNonQuery()

        sSql = ""
        sSql = sSql & " Insert Into   "
        sSql = sSql & " CorralesDet(  "
        sSql = sSql & " Fecha,        "
        sSql = sSql & " Corral,       "
        sSql = sSql & " Grupo,        "
        sSql = sSql & " Descripcion,  "
        sSql = sSql & " Porcentaje,   "
        sSql = sSql & " porctarde,    "
        sSql = sSql & " fum,          "
        sSql = sSql & " id_usuario,   "
        sSql = sSql & " orden )       "
        sSql = sSql & " Select        "
        ' The source Fum column is copied unchanged, and only Fecha is replaced with the supplied
        ' date.
        sSql = sSql & " @Fecha As Fecha,"
        sSql = sSql & " Corral,       "
        sSql = sSql & " Grupo,        "
        sSql = sSql & " Descripcion,  "
        sSql = sSql & " Porcentaje,   "
        sSql = sSql & " porctarde,    "
        sSql = sSql & " Fum,  "
        sSql = sSql & " id_usuario,   "
        sSql = sSql & " orden         "
        sSql = sSql & " From Corrales "
        Dim Cmd2 As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd2.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Cmd2.ExecuteNonQuery()
        Cmd2 = Nothing
        Return True

Err_RespaldoCorrales:
        RespaldoCorrales = False
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error (RespaldoCorrales)")
    End Function
    ''' <summary>
    ''' Removes every daily feeding record that AgregarCorral stored for the given date, so that day
    ''' can be loaded again from scratch.
    ''' </summary>
    Public Function EliminaCowsum(Fecha As String) As Boolean
        On Error GoTo Err_EliminaCowsum

        Dim sSql As String = ""
        sSql = sSql & " Delete AlimentacionDiaria Where Fecha = @Fecha"
        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        Return True

Err_EliminaCowsum:
        EliminaCowsum = False
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( EliminaCowsum )")
    End Function
    ''' <summary>
    ''' Deletes the live feeding-book rows whose Fum equals the given date text. Matching depends on
    ''' the caller using the same date format the rows were stored with; ActualizaBookPRUEBASaREAL
    ''' uses yyyy/MM/dd.
    ''' </summary>
    Public Function EliminaBookAlimentacion(ByVal Fecha As String, _
                                            Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Boolean
        On Error GoTo Err_EliminaBookAlimentacion

        Dim sSql As String = ""
        sSql = sSql & " Delete AlimCargaBook Where Fum = @Fecha"
        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer(), Transa)
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        Return True

Err_EliminaBookAlimentacion:
        EliminaBookAlimentacion = False
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( EliminaBookAlimentacion )")
    End Function
    ''' <summary>
    ''' Empties the whole trial book table. It returns the number of deleted rows, or -1 on error,
    ''' so 0 means the table was already empty.
    ''' </summary>
    Public Function EliminaBookAlimentacionPrueba( _
                                            Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Integer
        On Error GoTo Err_EliminaBookAlimentacionPrueba

        Dim sSql As String = ""
        sSql = sSql & " Delete AlimCargaBookPrueba "
        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer(), Transa)
        EliminaBookAlimentacionPrueba = Cmd.ExecuteNonQuery()
        Cmd = Nothing
        Exit Function

Err_EliminaBookAlimentacionPrueba:
        EliminaBookAlimentacionPrueba = -1
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( EliminaBookAlimentacionPrueba )")
    End Function


    ''' <summary>
    ''' Returns an article's stored cost for one year and month. The result is 0 when there is no
    ''' row, when the status is INACTIVO, or when an error occurs, so callers cannot tell these
    ''' cases apart from a real zero cost.
    ''' </summary>
    Public Function DameCostoAlimentoMensual(ByVal Articulo As String, _
                                           ByVal Año As String, _
                                           ByVal Mes As String) As Decimal
        On Error GoTo Err_DameCostoAlimentoMensual

        Dim sSql As String = ""
        sSql = sSql & " Select Costo,Estatus  "
        sSql = sSql & " From AlimCostos       "
        sSql = sSql & " Where Articulo = @Articulo"
        sSql = sSql & " And Año = @Anio"
        sSql = sSql & " And Mes = @Mes"

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        Cmd.Parameters.AddWithValue("@Anio", Trim(Año))
        Cmd.Parameters.AddWithValue("@Mes", Trim(Mes))
        Dim Rs As SqlClient.SqlDataReader

        Rs = Cmd.ExecuteReader
        DameCostoAlimentoMensual = 0.0

        If Rs.HasRows Then
            Rs.Read()
            ' The status is compared exactly after trimming, so "inactivo" in lower case would
            ' still return the cost.
            If Trim(Rs("Estatus")) = "INACTIVO" Then
                DameCostoAlimentoMensual = 0.0
            Else
                DameCostoAlimentoMensual = Rs("Costo")
            End If
        End If

        Rs.Close()
        Cmd = Nothing
        Rs = Nothing
        Exit Function

Err_DameCostoAlimentoMensual:
        DameCostoAlimentoMensual = 0.0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameCostoAlimentoMensual )")
    End Function
    ''' <summary>
    ''' Promotes the trial feeding book to the live one for today and returns the number of rows
    ''' copied. Today's live rows are deleted first, then the latest trial batch is copied in, then
    ''' the trial table is emptied. Passing one transaction lets all three steps commit or roll back
    ''' together.
    ''' </summary>
    Public Function ActualizaBookPRUEBASaREAL(Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Integer
        On Error GoTo Err_ActualizaBookPRUEBASaREAL
        Dim iInsertados As Integer
        ' If the deletion of today's live rows fails, the function stops before copying anything,
        ' so the live book is never partly replaced.
        If EliminaBookAlimentacion(Format(Date.Today(), "yyyy/MM/dd"), Transa) = False Then
            ActualizaBookPRUEBASaREAL = 0
            Exit Function
        End If
        Dim sSql As String = ""
        sSql = sSql & " Insert Into   "
        sSql = sSql & " AlimCargaBook "
        sSql = sSql & " (Grupo,       "
        sSql = sSql & " Ingrediente,  "
        sSql = sSql & " Peso,         "
        sSql = sSql & " Fum,          "
        sSql = sSql & " id_usuario )  "
        sSql = sSql & " Select        "
        sSql = sSql & " Grupo,        "
        sSql = sSql & " Ingrediente,  "
        sSql = sSql & " Peso,         "
        ' The copied rows get today's date as their Fum, in the same yyyy/MM/dd format that
        ' EliminaBookAlimentacion matches. This lets a second run on the same day replace them.
        sSql = sSql & " '" & Format(Date.Today(), "yyyy/MM/dd") & "' As Fum,    "
        sSql = sSql & " @Id_usuario As Id_usuario  "
        sSql = sSql & " From AlimCargaBookPrueba      "
        ' Only rows sharing the newest Fum in the trial table are copied. If the trial table holds
        ' two batches, the older one is dropped when the table is emptied next.
        sSql = sSql & " Where Fum = (Select Max(Fum) From AlimCargaBookPrueba)"


        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer(), Transa)
        Cmd.Parameters.AddWithValue("@Id_usuario", Trim(Glb_Usuario))

        iInsertados = Cmd.ExecuteNonQuery()
        Cmd = Nothing
        ' The trial table is cleared only after the copy. A result of 0 from the delete is
        ' reported as 0 copied rows even though the insert already ran.
        If EliminaBookAlimentacionPrueba(Transa) = 0 Then
            ActualizaBookPRUEBASaREAL = 0
            Exit Function
        End If

        Return iInsertados

Err_ActualizaBookPRUEBASaREAL:
        Cmd = Nothing
        iInsertados = 0
        MsgBox(Err.Description, MsgBoxStyle.ApplicationModal, "Error ( ActualizaBookPRUEBASaREAL )")
    End Function


    ''' <summary>
    ''' Works out a bank account's opening balance on a date. It starts with the previous month's
    ''' closing balance from TesSaldos, then adds this month's movements from day 1 up to the day
    ''' before Fecha. A Tipo starting with "L" in any case selects the book balance, and any other
    ''' Tipo selects the second (bank) balance.
    ''' </summary>
    Public Function pubSaldoIni_Tes(ByVal Tipo As String, _
                                    ByVal Id_Cuenta As Integer, _
                                    ByVal Fecha As Date) As Decimal
        Dim sSql As String
        Dim Rs As SqlClient.SqlDataReader
        Dim cEje As String, cMes As String
        Dim iMes As Integer
        Dim dFecVar As Date
        Dim dFecVarF As Date     ''variable tipo fecha
        Dim iErr2 As Integer
        pubSaldoIni_Tes = 0.0

        If Not IsDate(Fecha) Then
            Exit Function
        End If

        cEje = Year(Fecha)
        iMes = Month(Fecha)
        ' iErr2 holds the day of the month. When it is 1, the stored monthly balance is already
        ' the answer and the movement query is skipped.
        iErr2 = DatePart(DateInterval.Day, Fecha)
        dFecVar = CDate("01" & "/" & iMes & "/" & cEje)

        ' Example: for day 15 of month 3, iMes becomes 2 and the columns are named from
        ' pubMesCorto(2) in lower case. For month 1, iMes becomes 0 and the "ant" columns Saldoant
        ' and Bcosalant hold the balance carried from the prior year.
        iMes = iMes - 1

        If iMes = 0 Then
            cMes = "ant"
        Else
            cMes = LCase(dalneZa.Conexiones.pubMesCorto(iMes))
        End If

        ' The two branches differ only in column naming: the carried-over columns have no
        ' underscore, while the monthly ones are Saldo_ and bcosaldo_ plus the month name.
        If cMes = "ant" Then
            sSql = "Select Saldo" & cMes & " As Saldo1,        "
            sSql = sSql & " Bcosal" & cMes & " As Saldo2        "
            sSql = sSql & " From TesSaldos                        "
            sSql = sSql & " Where Id_cuenta = '" & Id_Cuenta & "' "
            sSql = sSql & " And Ejercicio   = '" & cEje & "' "
        Else
            sSql = "Select Saldo_" & cMes & " As Saldo1,       "
            sSql = sSql & " bcosaldo_" & cMes & " As Saldo2     "
            sSql = sSql & " From TesSaldos                        "
            sSql = sSql & " Where Id_cuenta = '" & Id_Cuenta & "' "
            sSql = sSql & " And Ejercicio   = '" & cEje & "' "
        End If

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Rs = Cmd.ExecuteReader

        ' If the account has no row for that year, the opening part stays 0 and only this month's
        ' movements are added.
        If Rs.HasRows Then
            Rs.Read()
            If UCase(Mid(Tipo, 1, 1)) = "L" Then
                pubSaldoIni_Tes = Conexiones.Valor(Rs.Item("saldo1"))
            Else
                pubSaldoIni_Tes = Conexiones.Valor(Rs.Item("saldo2"))
            End If

        End If
        Rs.Close()

        ''si era primero de mes ya estan las lineas de arriba ejecutadas
        If iErr2 <> 1 Then
            dFecVar = CDate("01" & "/" & Month(Fecha) & "/" & Year(Fecha))
            ' The upper bound is Fecha's own day, and the query uses "<", so movements dated on
            ' Fecha are excluded. For day 15, the sum covers days 1 through 14.
            dFecVarF = CDate(iErr2 & "/" & Month(Fecha) & "/" & Year(Fecha))

            sSql = ""
            ' Abono minus Cargo is added, so for this ledger deposits raise the balance and
            ' withdrawals lower it. Coalesce returns 0 when there are no movements.
            sSql = sSql & " Select CoalEsce(Sum (Abono-Cargo),0) As Saldo "
            sSql = sSql & " From TesMovLibros   "
            sSql = sSql & " Where Fecha >= '" & Format(dFecVar, "yyyy/MM/dd") & "'"
            sSql = sSql & " And   Fecha < '" & Format(dFecVarF, "yyyy/MM/dd") & "' "
            sSql = sSql & " And   id_cuenta = '" & Id_Cuenta & "'"

            Cmd = New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
            Rs = Cmd.ExecuteReader

            If Rs.HasRows Then
                Rs.Read()
                pubSaldoIni_Tes = pubSaldoIni_Tes + Conexiones.Valor(Rs.Item("saldo"))
                Rs.Close()
                Rs = Nothing
                Cmd = Nothing
            Else
                Rs.Close()
                Rs = Nothing
                Cmd = Nothing
            End If
        End If

    End Function

    ''' <summary>
    ''' Inserts one movement row into the table named by Tabla. The column list is fixed here, and
    ''' SqlValores must hold a ready-made comma-separated value list in the same order. The result
    ''' is the affected-row count, or -1 after showing the error.
    ''' </summary>
    Public Function Inserta_TesMovOFI(ByVal Tabla As String, ByVal SqlValores As String) As Integer
        On Error GoTo Err_Inserta_TesMovOfi
        Dim sSql As String = ""
        ' The column order below, from id_cuenta through nombre (21 columns), is the order the
        ' caller's SqlValores must follow exactly.
        sSql = sSql + " id_cuenta,    "
        sSql = sSql + " movimiento,   "
        sSql = sSql + " autonumsuc,   "
        sSql = sSql + " fecha,    "
        sSql = sSql + " periodo,  "
        sSql = sSql + " clave,    "
        sSql = sSql + " sistema,  "
        sSql = sSql + " referencia,   "
        sSql = sSql + " cargo,    "
        sSql = sSql + " abono,    "
        sSql = sSql + " saldo,    "
        sSql = sSql + " concepto, "
        sSql = sSql + " periodo_conc, "
        sSql = sSql + " folio_conc,   "
        sSql = sSql + " fecha_conc,   "
        sSql = sSql + " poliza,   "
        sSql = sSql + " fecha_poliza, "
        sSql = sSql + " folio_aclaracion,"
        sSql = sSql + " fum,          "
        sSql = sSql + " id_usuario,   "
        sSql = sSql + " nombre        "

        Dim Cmd As New SqlClient.SqlCommand("INSERT INTO " & Tabla & "  (" & sSql & ") VALUES (" & SqlValores & ")", Conexiones.Glb_cnnServer)
        Inserta_TesMovOFI = Cmd.ExecuteNonQuery()

        Exit Function
Err_Inserta_TesMovOfi:
        MsgBox("Error Al insertar " & Tabla & Chr(13) & Err.Description, MsgBoxStyle.Critical, "Error (InsertaTes_MovOfi)")
        Inserta_TesMovOFI = -1
    End Function
    ''' <summary>
    ''' Returns a supplier's balance as of Fecha for one company. It takes the previous month's
    ''' closing balance from ProSaldos and adds the net of this month's statement movements from day
    ''' 1 through Fecha inclusive.
    ''' </summary>
    Public Function pubSaldoFin_Pro(ByVal Proveedor As String, _
                                    ByVal Id_Empresa As String, _
                                    ByVal Fecha As String) As Decimal
        On Error GoTo Err_pubSaldoFin_Pro

        Dim sSql As String

        Dim cEje As String, cMes As String
        Dim iMes As Integer
        Dim dFecVar As Date

        pubSaldoFin_Pro = 0.0

        If Not IsDate(Fecha) Then
            Exit Function
        End If

        cEje = Year(CDate(Fecha))
        iMes = Month(CDate(Fecha))
        ' dFecVar is the first day of Fecha's month and becomes the lower bound of the movement
        ' sum.
        dFecVar = CDate(cEje & "/" & iMes & "/01")
        iMes = iMes - 1

        ' In January the column read is Saldo_ant, the balance carried from the previous year; in
        ' other months it is Saldo_ plus the lowercased short name of the previous month.
        If iMes = 0 Then
            cMes = "ant"
        Else
            cMes = LCase(dalneZa.Conexiones.pubMesCorto(iMes))
        End If

        sSql = ""
        sSql = sSql & " Select Saldo_" & cMes & " As Saldo1 "
        sSql = sSql & " From ProSaldos    "
        sSql = sSql & " Where proveedor   = @Proveedor     "
        sSql = sSql & " And Id_empresa    = @Id_Empresa    "
        sSql = sSql & " And Ejercicio     = '" & Trim(cEje) & "'     "

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Dim Rs As SqlClient.SqlDataReader

        Rs = Cmd.ExecuteReader

        If Rs.HasRows Then
            Rs.Read()
            ' A missing ProSaldos row leaves the opening part at 0.
            pubSaldoFin_Pro = Rs("Saldo1")
            Rs.Close()
            Rs = Nothing
        Else
            Rs.Close()
            Rs = Nothing
        End If

        sSql = ""
        ' Here the net is Cargo minus Abono, the opposite sign of the bank version, and Fecha uses
        ' "<=", so movements on Fecha itself are included.
        sSql = sSql & " Select CoalEsce(Sum(Cargo-Abono),0) As Neto   "
        sSql = sSql & " From Pro_Edocta PEC    "
        sSql = sSql & " Where Proveedor = @Proveedor   "
        sSql = sSql & " And Id_empresa  = @Id_Empresa  "
        sSql = sSql & " And Fecha >= '" & Format(dFecVar, "yyyy/MM/dd") & "'           "
        sSql = sSql & " And Fecha <= @Fecha            "


        Cmd = New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Dim Rs2 As SqlClient.SqlDataReader

        Rs2 = Cmd.ExecuteReader

        If Rs2.HasRows Then
            Rs2.Read()
            pubSaldoFin_Pro = pubSaldoFin_Pro + Rs2("Neto")
            Rs2.Close()
            Rs2 = Nothing
        Else
            Rs2.Close()
            Rs2 = Nothing
        End If

        Exit Function

Err_pubSaldoFin_Pro:
        pubSaldoFin_Pro = 0.0
        MsgBox("Error Al traer saldo final del Proveedor " & Chr(13) & Err.Description, MsgBoxStyle.Critical, "Error (Traer_SaldoFinalProveedor)")
    End Function

    ''' <summary>
    ''' Totals the selected purchase orders and the payments already linked to them. The results go
    ''' into NetVariables.dTotal_OC_Sel and NetVariables.dImpRel_OC_Pagos_Sel for the caller to
    ''' compare.
    ''' </summary>
    Public Sub RegSaldoPedidos(ByVal Pedidos As String)
        On Error GoTo Err_RegSaldoPedidos

        Dim sSql As String = ""
        Dim Rs As SqlClient.SqlDataReader
        Dim dImporte_OC As Decimal, dImporte_Rel As Decimal

        ' Each query needs its own command, because ParametrosPedidos adds the @PedidoN parameters
        ' to the command it is given.
        Dim Cmd1 As New SqlClient.SqlCommand("", Conexiones.Glb_cnnServer())

        sSql = ""
        sSql = sSql & " Select CoalEsce (Sum(Total),0) As Tot      "
        sSql = sSql & " From Pedidos "
        ' The IN list is made of parameter names such as @Pedido0,@Pedido1, and the order numbers
        ' themselves are passed as parameter values.
        sSql = sSql & " Where Pedido In (" & ParametrosPedidos(Cmd1, Pedidos) & ")   "

        Cmd1.CommandText = sSql
        Rs = Cmd1.ExecuteReader
        If Rs.HasRows Then
            Rs.Read()
            dImporte_OC = Rs("Tot")
        Else
            dImporte_OC = 0.0
        End If

        Rs.Close()
        ' The order total is stored before the payment query runs, so it stays set even if the
        ' second query fails.
        NetVariables.dTotal_OC_Sel = dImporte_OC
        Rs = Nothing
        Cmd1 = Nothing

        Dim Cmd2 As New SqlClient.SqlCommand("", Conexiones.Glb_cnnServer())

        sSql = ""
        ' Coalesce makes both sums 0 when none of the orders match, so the HasRows else branches
        ' only matter if no row comes back at all.
        sSql = sSql & " Select CoalEsce (Sum(Importe),0) As Tot   "
        sSql = sSql & " From  RelPedidoPagos "
        sSql = sSql & " where pedido in (" & ParametrosPedidos(Cmd2, Pedidos) & ")       "

        Cmd2.CommandText = sSql
        Dim Rs2 As SqlClient.SqlDataReader
        Rs2 = Cmd2.ExecuteReader

        If Rs2.HasRows Then
            Rs2.Read()
            dImporte_Rel = Rs2("Tot")
            Rs2.Close()
            Rs2 = Nothing
        Else
            dImporte_Rel = 0.0
            Rs2.Close()
            Rs2 = Nothing
        End If

        Cmd1 = Nothing

        NetVariables.dImpRel_OC_Pagos_Sel = dImporte_Rel
        Exit Sub
Err_RegSaldoPedidos:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RegSaldoPedidos )")
    End Sub

    Private Function ParametrosPedidos(ByVal Cmd As SqlClient.SqlCommand, ByVal Pedidos As String) As String
        Dim aPedidos() As String = Split(Pedidos, "','")
        Dim aNombres(aPedidos.Length - 1) As String
        For i As Integer = 0 To aPedidos.Length - 1
            aNombres(i) = "@Pedido" & i
            Cmd.Parameters.AddWithValue(aNombres(i), aPedidos(i))
        Next
        Return String.Join(",", aNombres)
    End Function

    Public Sub pubRellenarCboCentrosCosto(ByRef Combo As ComboBox, _
                                                ByVal Tipo_Costo As String, _
                                                ByVal Id_Empresa As String, _
                                                ByVal Todos As Boolean)
        On Error GoTo Err_pubRellenarCboCentrosCosto
        Dim sSql As String = ""
        sSql = sSql & " Select Id_Ccosto  "
        sSql = sSql & " From   CentrosCosto "
        sSql = sSql & " Where  Id_Empresa = @Id_Empresa            "
        If Tipo_Costo = "ALMACEN" Or Tipo_Costo = "GASTOS" Then
            sSql = sSql & " And (tipo_costo = 'GASTOS' OR tipo_costo = 'ALMACEN') "
        Else
            sSql = sSql & " And Tipo_costo  = @Tipo_Costo          "
        End If
        sSql = sSql & " Order By Id_ccosto"
        Combo.Items.Clear()
        If Todos Then Combo.Items.Add("TODOS")

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        ' @Tipo_Costo is always added, but only the else branch's SQL refers to it.
        Cmd.Parameters.AddWithValue("@Tipo_Costo", Trim(Tipo_Costo))
        Dim Rs As SqlClient.SqlDataReader

        Rs = Cmd.ExecuteReader

        If Rs.HasRows Then
            While Rs.Read()
                Combo.Items.Add(Rs("Id_Ccosto"))
            End While
        End If
        Rs.Close()

        Rs = Nothing
        Cmd = Nothing
        Exit Sub
Err_pubRellenarCboCentrosCosto:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( PubRellenaCentrosCosto )")

    End Sub
    ''' <summary>
    ''' Fills a combo with the payment methods a bank account allows. CHEQUE is always offered
    ''' first, and SPEUA1, TRANSFER and TRASPASO are added when the account's matching flag is "SI",
    ''' ignoring case and spaces.
    ''' </summary>
    Public Sub pubRellenarCboTiposPago(ByRef Combo As ComboBox, ByVal Id_Cuenta As Integer)
        On Error GoTo Err_pubRellenarCboTiposPago

        Dim sSql As String = ""
        sSql = sSql & " Select d_speua1,  "
        sSql = sSql & " d_transfer,       "
        sSql = sSql & " d_traspaso       "
        sSql = sSql & " From CtaBancos    "
        ' The account id is an Integer, so only digits can reach the concatenated SQL text.
        sSql = sSql & " Where Id_cuenta = '" & Trim(Id_Cuenta) & "'"

        Combo.Items.Clear()
        Combo.Items.Add("CHEQUE")

        Dim Cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Dim Rs As SqlClient.SqlDataReader

        Rs = Cmd.ExecuteReader()

        If Rs.HasRows Then
            Rs.Read()
            If UCase(Trim(Rs.Item("d_speua1"))) = "SI" Then Combo.Items.Add("SPEUA1")
            If UCase(Trim(Rs.Item("d_transfer"))) = "SI" Then Combo.Items.Add("TRANSFER")
            If UCase(Trim(Rs.Item("d_traspaso"))) = "SI" Then Combo.Items.Add("TRASPASO")
        End If

        ' CHEQUE is always present, so this selects CHEQUE every time the method gets this far.
        If Combo.Items.Count >= 1 Then Combo.SelectedIndex = 0

        Rs.Close()

        Rs = Nothing
        Exit Sub

Err_pubRellenarCboTiposPago:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Rellenar Tipos de Pago por Cuenta Bancaria")
    End Sub


End Module
