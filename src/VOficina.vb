Partial Module VOficina

#Region "POLIZAS "

    ''' <summary>
    ''' Totals the detail lines of one poliza and writes the result to its PolizasCaptura header
    ''' row, all inside the caller's transaction Transa. Returns True when the header was updated.
    ''' Returns False, after a message box, when no header row matched or any error occurred. The
    ''' status written is RENGLONES (no lines), DESCUADRE (debe and haber differ), CIFRA (balanced
    ''' but not matching Cifra) or AGREGAR.
    ''' </summary>
    Public Function pubTotalizaPoliza(ByVal Poliza As String, _
                           ByVal RevisarCifra As Boolean, _
                           ByVal Cifra As Decimal, _
                           ByVal Transa As SqlClient.SqlTransaction) As Boolean

'Rutina para totalizar los movimientos de una poliza temporal
        Dim Renglones As Long
        Dim MaxRenglon As Long
        Dim TotDebe As Decimal
        Dim TotHaber As Decimal
        Dim Estatus As String
        Dim RecAfe As Integer
        Dim Sql As String
        ' Starting status. When the poliza has no detail lines it stays RENGLONES with zero
        ' totals, and the header is still updated with those values.
        Estatus = "RENGLONES"
        TotDebe = 0
        TotHaber = 0
        Renglones = 0
        MaxRenglon = 0
        ' Success is assumed here. Only the error handler sets False, while the no-header path
        ' returns False directly.
        pubTotalizaPoliza = True

        On Error GoTo Error_

        '-------------------------------------------------------------------------
        'Totaliza los movimientos de una poliza y revisa la cantidad contra Haber
        '-------------------------------------------------------------------------
        Sql = " Select "
        ' An aggregate without GROUP BY always returns exactly one row, even when no line matches.
        ' Count then gives 0 and Coalesce turns the null Max and Sum into 0, so the reader always
        ' has one row to read.
        Sql = Sql & " CoalEsce(Max(Renglon),0) As MaxRenglon,   "
        Sql = Sql & " Coalesce(Count(Renglon),0) As Renglones,  "
        Sql = Sql & " CoalEsce(Sum(debe), 0) As TotDebe,        "
        Sql = Sql & " CoalEsce(Sum(haber),0) As TotHaber        "
        Sql = Sql & " From  PolizasCapturaDet                   "
        Sql = Sql & " Where Poliza = @Poliza           "

        ' A command on a connection with an open local transaction must carry that transaction or
        ' SqlClient refuses to run it. The header update below does the same.
        Dim cmdTotales As SqlClient.SqlCommand = New SqlClient.SqlCommand(Sql, Glb_cnnServer(), Transa)
        cmdTotales.Transaction = Transa
        ' Nothing is turned into an empty string so the parameter always carries a value; an empty
        ' poliza simply matches no lines.
        cmdTotales.Parameters.AddWithValue("@Poliza", If(Poliza, ""))
        Dim drTotales As SqlClient.SqlDataReader = cmdTotales.ExecuteReader
        Dim TieneRenglones As Boolean = True
        If drTotales.HasRows Then
            drTotales.Read()
            ' Totals are loaded only when at least one line exists; otherwise the zero defaults
            ' and the RENGLONES status remain.
            If drTotales!renglones >= 1 Then
                Renglones = drTotales!renglones
                MaxRenglon = Val(drTotales!MaxRenglon)
                TotDebe = CDbl(drTotales!totdebe)
                TotHaber = CDbl(drTotales!tothaber)
                ' Balance is checked first, so a poliza whose debe and haber differ is DESCUADRE
                ' whatever RevisarCifra or Cifra say.
                If TotDebe <> TotHaber Then
                    Estatus = "DESCUADRE"
                Else
                    If RevisarCifra Then
                        ' Cifra is compared with the sum of both sides, not with one side.
                        ' Example: debe 1500.00 and haber 1500.00 add up to 3000.00, so Cifra 3000
                        ' gives AGREGAR while Cifra 1500 gives CIFRA.
                        If TotDebe + TotHaber <> (Cifra) Then
                            Estatus = "CIFRA"
                        Else
                            Estatus = "AGREGAR"
                        End If
                    Else
                        If CInt(drTotales!Renglones) = 0 Then
                            Estatus = "RENGLONES"
                        Else
                            Estatus = "AGREGAR"
                        End If
                    End If
                End If
            End If
        End If
        ' The reader must be closed before the update runs on the same connection, since a
        ' connection cannot execute another command while a data reader is open on it.
        drTotales.Close()
        drTotales = Nothing
        cmdTotales = Nothing

        Sql = ""
        Sql = Sql & " Update PolizasCaptura Set                 "
        Sql = Sql & " Estatus   = '" & Estatus & "',            "
        Sql = Sql & " Renglones = '" & CStr(Renglones) & "',       "
        ' The format "0.00" with the invariant culture always writes a dot as decimal separator
        ' and two places, whatever the regional settings. For example, 1234.5 becomes 1234.50,
        ' which SQL Server can convert.
        Sql = Sql & " Debe      = '" & TotDebe.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture) & "', "
        Sql = Sql & " Haber     = '" & TotHaber.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture) & "' "
        Sql = Sql & " Where Poliza = @Poliza"

        Dim Cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Sql, Glb_cnnServer(), Transa)
        Cmd.Transaction = Transa
        Cmd.Parameters.AddWithValue("@Poliza", If(Poliza, ""))
        RecAfe = Cmd.ExecuteNonQuery
        ' Zero affected rows means no PolizasCaptura header exists for this poliza. The totals are
        ' then not stored, and the caller gets False to decide what to do with the transaction.
        If RecAfe <= 0 Then
            MsgBox("Error al modificar totales en tabla de Polizas en Captura ", MsgBoxStyle.Critical, "Poliza " & Poliza)
            Return False
        End If
        Cmd = Nothing
        Exit Function
' Any runtime error in either query ends here. The function returns False, and rolling back Transa
' is left to the caller.
Error_:
        pubTotalizaPoliza = False
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( PubTotalizaPoliza )")
    End Function

#End Region

#Region "Accesos"
    Public Function SP_SetDeleteAccesos(sdatos As Array) As String()
        ''Definicion de Variables
        Dim sResultado(8) As String
        Dim COM_SelCmd As SqlClient.SqlCommand = Nothing

        On Error GoTo Error_
        COM_SelCmd = New SqlClient.SqlCommand("SP_SetDeleteAccesos", Glb_cnnServer)
        COM_SelCmd.CommandType = CommandType.StoredProcedure

        COM_SelCmd.Parameters.Add("@iOpc", SqlDbType.Int)
        ' sdatos must hold at least two items; a shorter array raises an error that Error_
        ' handles.
        COM_SelCmd.Parameters("@iOpc").Value = sdatos(0)
        COM_SelCmd.Parameters("@iOpc").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iId", SqlDbType.Int)
        COM_SelCmd.Parameters("@iId").Value = sdatos(1)
        COM_SelCmd.Parameters("@iId").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iError", SqlDbType.Int)
        COM_SelCmd.Parameters("@iError").Direction = ParameterDirection.Output

        COM_SelCmd.Parameters.Add("@msg", SqlDbType.NVarChar, 250)
        COM_SelCmd.Parameters("@msg").Direction = ParameterDirection.Output

        COM_SelCmd.ExecuteNonQuery()

        ' A nonzero @iError is the procedure's own failure signal. Output parameters can only be
        ' read after ExecuteNonQuery has returned.
        If COM_SelCmd.Parameters("@iError").Value <> 0 Then
            MsgBox("Error al Intentar Guardar informacion  [" + COM_SelCmd.Parameters("@msg").Value + "]", MsgBoxStyle.Exclamation, "SP_SetDeleteAccesos")
            ' On success slot 0 holds the @iError value (0), so an empty slot 0 is what marks a
            ' failure for callers.
            sResultado(0) = ""
            sResultado(1) = COM_SelCmd.Parameters("@iError").Value
            sResultado(2) = COM_SelCmd.Parameters("@msg").Value
        Else
            sResultado(0) = COM_SelCmd.Parameters("@iError").Value
            sResultado(1) = COM_SelCmd.Parameters("@iError").Value
            sResultado(2) = COM_SelCmd.Parameters("@msg").Value
        End If

        SP_SetDeleteAccesos = sResultado
        COM_SelCmd = Nothing
        Exit Function
' The return value is never assigned on this path, so the caller receives Nothing and must check
' for it before indexing the result.
Error_:
        COM_SelCmd = Nothing
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_SetDeleteAccesos")
    End Function

    ''' <summary>
    ''' Follows the same pattern as SP_SetDeleteAccesos, but sends a whole DataTable to
    ''' SP_SetUpdateAccesos, so many access rows travel in one call. The outcome is packed into the
    ''' result array the same way.
    ''' </summary>
    Public Function SP_SetUpdateAccesos(dtTemp As System.Data.DataTable) As String()
        ''Definicion de Variables
        Dim sResultado(8) As String
        Dim COM_SelCmd As SqlClient.SqlCommand = Nothing

        On Error GoTo Error_
        COM_SelCmd = New SqlClient.SqlCommand("SP_SetUpdateAccesos", Glb_cnnServer)
        COM_SelCmd.CommandType = CommandType.StoredProcedure

        ' Structured sends the DataTable as a table-valued parameter. Its columns must match, in
        ' order and type, the table type that the procedure declares for @Temp.
        COM_SelCmd.Parameters.Add("@Temp", SqlDbType.Structured)
        COM_SelCmd.Parameters("@Temp").Value = dtTemp
        COM_SelCmd.Parameters("@Temp").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iError", SqlDbType.Int)
        COM_SelCmd.Parameters("@iError").Direction = ParameterDirection.Output

        COM_SelCmd.Parameters.Add("@msg", SqlDbType.NVarChar, 250)
        COM_SelCmd.Parameters("@msg").Direction = ParameterDirection.Output

        COM_SelCmd.ExecuteNonQuery()

        If COM_SelCmd.Parameters("@iError").Value <> 0 Then
            MsgBox("Error al Intentar Guardar informacion  [" + COM_SelCmd.Parameters("@msg").Value + "]", MsgBoxStyle.Exclamation, "SP_SetUpdateAccesos")
            sResultado(0) = ""
            sResultado(1) = COM_SelCmd.Parameters("@iError").Value
            sResultado(2) = COM_SelCmd.Parameters("@msg").Value
        Else
            sResultado(0) = COM_SelCmd.Parameters("@iError").Value
            sResultado(1) = COM_SelCmd.Parameters("@iError").Value
            sResultado(2) = COM_SelCmd.Parameters("@msg").Value
        End If

        SP_SetUpdateAccesos = sResultado
        COM_SelCmd = Nothing
        Exit Function
' As in the delete variant, an exception leaves the function returning Nothing.
Error_:
        COM_SelCmd = Nothing
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_SetUpdateAccesos")
    End Function

    Public Function SP_SetAccesos(sdatos As Array) As String()
        ''Definicion de Variables
        Dim sResultado(8) As String
        Dim COM_SelCmd As SqlClient.SqlCommand = Nothing

        On Error GoTo Error_
        COM_SelCmd = New SqlClient.SqlCommand("SP_SetAccesos", Glb_cnnServer)
        COM_SelCmd.CommandType = CommandType.StoredProcedure

        COM_SelCmd.Parameters.Add("@iOpc", SqlDbType.Int)
        COM_SelCmd.Parameters("@iOpc").Value = sdatos(0)
        COM_SelCmd.Parameters("@iOpc").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iId", SqlDbType.Int)
        COM_SelCmd.Parameters("@iId").Value = sdatos(1)
        COM_SelCmd.Parameters("@iId").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iPerfil", SqlDbType.Int)
        COM_SelCmd.Parameters("@iPerfil").Value = sdatos(2)
        COM_SelCmd.Parameters("@iPerfil").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iModulo", SqlDbType.Int)
        COM_SelCmd.Parameters("@iModulo").Value = sdatos(3)
        COM_SelCmd.Parameters("@iModulo").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iForma", SqlDbType.Int)
        COM_SelCmd.Parameters("@iForma").Value = sdatos(4)
        COM_SelCmd.Parameters("@iForma").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@bLeer", SqlDbType.Bit)
        COM_SelCmd.Parameters("@bLeer").Value = sdatos(5)
        COM_SelCmd.Parameters("@bLeer").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@bInsertar", SqlDbType.Bit)
        COM_SelCmd.Parameters("@bInsertar").Value = sdatos(6)
        COM_SelCmd.Parameters("@bInsertar").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@bActualizar", SqlDbType.Bit)
        COM_SelCmd.Parameters("@bActualizar").Value = sdatos(7)
        COM_SelCmd.Parameters("@bActualizar").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@bEliminar", SqlDbType.Bit)
        COM_SelCmd.Parameters("@bEliminar").Value = sdatos(8)
        COM_SelCmd.Parameters("@bEliminar").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iId_Usuario", SqlDbType.Int)
        COM_SelCmd.Parameters("@iId_Usuario").Value = sdatos(9)
        COM_SelCmd.Parameters("@iId_Usuario").Direction = ParameterDirection.Input

        COM_SelCmd.Parameters.Add("@iError", SqlDbType.Int)
        COM_SelCmd.Parameters("@iError").Direction = ParameterDirection.Output

        COM_SelCmd.Parameters.Add("@msg", SqlDbType.NVarChar, 250)
        COM_SelCmd.Parameters("@msg").Direction = ParameterDirection.Output

        COM_SelCmd.ExecuteNonQuery()

        ' The same success test as the other procedures: only @iError equal to 0 counts as
        ' success.
        If COM_SelCmd.Parameters("@iError").Value <> 0 Then
            MsgBox("Error al Intentar Guardar informacion  [" + COM_SelCmd.Parameters("@msg").Value + "]", MsgBoxStyle.Exclamation, "SP_SetAccesos")
            sResultado(0) = ""
            sResultado(1) = COM_SelCmd.Parameters("@iError").Value
            sResultado(2) = COM_SelCmd.Parameters("@msg").Value
        Else
            sResultado(0) = COM_SelCmd.Parameters("@iError").Value
            sResultado(1) = COM_SelCmd.Parameters("@iError").Value
            sResultado(2) = COM_SelCmd.Parameters("@msg").Value
        End If

        SP_SetAccesos = sResultado
        COM_SelCmd = Nothing
        Exit Function
Error_:
        COM_SelCmd = Nothing
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_SetAccesos")
    End Function

#End Region

#Region "Modificaciones Realizadas en Completo Debug"
    ''' <summary>
    ''' Counts the CtaBancos rows with this id for the company in Glb_Id_Empresa, so a positive
    ''' result means the account exists. The result is 0 both for an unknown account and after an
    ''' error, which also shows a message.
    ''' </summary>
    Function ExisteCuentaBancaria(id_Cuenta As String) As Integer
        Dim Sql As String = ""
        On Error GoTo Error_
        Sql = ""
        Sql = Sql & " Select Count (*) As Registros "
        Sql = Sql & " From CtaBancos    "
        Sql = Sql & " Where Id_Cuenta = @Id_Cuenta  AND Id_Empresa = @Id_Empresa"

        Dim COM_SelCmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' The id is trimmed so that padded input still matches the stored id.
        COM_SelCmd.Parameters.AddWithValue("@Id_Cuenta", Trim(id_Cuenta))
        COM_SelCmd.Parameters.AddWithValue("@Id_Empresa", If(Glb_Id_Empresa, ""))
        ' ExecuteScalar returns the count as an Object, and the assignment converts it to Integer.
        ExisteCuentaBancaria = COM_SelCmd.ExecuteScalar
        COM_SelCmd = Nothing
        Exit Function
Error_:
        COM_SelCmd = Nothing
        ExisteCuentaBancaria = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( ExisteCuentaBancaria )")
    End Function


    ''' <summary>
    ''' Counts the GruposCtas rows that link the account to the user, so a count above 0 means the
    ''' user is grouped with that account. Unlike ExisteCuentaBancaria, this filter does not include
    ''' the company. The result is 0 after an error.
    ''' </summary>
    Function PermisoCuentaBancaria(id_Cuenta As String, Id_Usuario As String) As Integer
        Dim Sql As String = ""
        On Error GoTo Error_
        Sql = ""
        Sql = " Select Count(*) From GruposCtas "
        Sql = Sql & " Where Id_Cuenta = @Id_Cuenta   "
        Sql = Sql & " And Id_Usuario  = @Id_Usuario  "

        Dim COM_SelCmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        COM_SelCmd.Parameters.AddWithValue("@Id_Cuenta", Trim(id_Cuenta))
        COM_SelCmd.Parameters.AddWithValue("@Id_Usuario", Trim(Id_Usuario))
        PermisoCuentaBancaria = COM_SelCmd.ExecuteScalar
        COM_SelCmd = Nothing
        Exit Function
Error_:
        COM_SelCmd = Nothing
        PermisoCuentaBancaria = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( PermisoCuentaBancaria )")
    End Function

    ''' <summary>
    ''' Loads the active bank accounts of the company in Glb_Id_Empresa into Combo through data
    ''' binding. With Id_Usuario, only accounts linked to that user in GruposCtas for the same
    ''' company are listed; without it, every active account of the company is listed. Id_Banco
    ''' narrows the list to one bank. SqlAux is appended verbatim as an extra condition, so it must
    ''' begin with its own And or Or.
    ''' </summary>
    Public Sub pubRellenarCboCtaBancos(Combo As System.Windows.Forms.ComboBox,
                                Optional Id_Usuario As String = "",
                                Optional ByVal Todas As Boolean = False,
                                Optional ByVal Id_Banco As String = "",
                                Optional ByVal SqlAux As String = "")
        Dim Ds As System.Data.DataSet
        Dim Da As System.Data.SqlClient.SqlDataAdapter
        Dim Sql As String = ""

        On Error GoTo Error_
        If Trim(Id_Usuario) <> "" Then
            Sql = "Select CB.id_cuenta,    "
            ' The display text is built in SQL, with the id left-padded with zeros to four digits.
            ' For example, id 7 with cuenta 123, bank B1, company E1, branch S1 and currency MXN
            ' gives "0007(123) B1, E1 [S1] MXN".
            Sql = Sql & " replicate ('0',(4 - len(CB.id_cuenta))) + convert(varchar, CB.id_cuenta) + '(' + CB.cuenta + ') '+       "
            Sql = Sql & " CB.id_banco + ', '+     "
            Sql = Sql & " CB.id_empresa +' ['+   "
            Sql = Sql & " CB.id_sucursal +'] '+  "
            Sql = Sql & " CB.moneda  as Cuenta     "
            Sql = Sql & " From CtaBancos CB,"
            Sql = Sql & " GruposCtas GC     "
            Sql = Sql & " Where CB.id_cuenta = GC.id_cuenta "
            Sql = Sql & " And GC.id_usuario  = @Id_Usuario   "
            Sql = Sql & " And CB.activa = 'ACTIVA'          "
            Sql = Sql & " And CB.id_empresa = @Id_Empresa      "
            If Trim(Id_Banco) <> "" Then
                Sql = Sql & "And CB.id_banco = @Id_Banco           "
            End If
            If SqlAux <> "" Then
                Sql = Sql & SqlAux
            End If
            ' In this branch SqlAux comes before the company join condition, so it must be a
            ' complete condition that can be followed by "and".
            Sql = Sql & " and CB.id_empresa= GC.Id_Empresa" & "   " & "Order By CB.id_cuenta  "
        Else
            Sql = "Select id_cuenta,    "
            Sql = Sql & " replicate ('0',(4 - len(id_cuenta))) + convert(varchar, id_cuenta) + '(' + cuenta + ') '+       "
            Sql = Sql & " id_banco + ', '+     "
            Sql = Sql & " id_empresa +' ['+   "
            Sql = Sql & " id_sucursal +'] '+  "
            Sql = Sql & " moneda  as Cuenta     "
            Sql = Sql & " From CtaBancos CB "
            Sql = Sql & " Where CB.activa = 'ACTIVA' "
            Sql = Sql & " And  CB.id_empresa = @Id_Empresa "
            If Trim(Id_Banco) <> "" Then
                Sql = Sql & "AND   CB.id_banco = @Id_Banco "
            End If
            If Trim(SqlAux) <> "" Then
                Sql = Sql & SqlAux
            End If
            Sql = Sql & "  Order By CB.Id_Cuenta   "
        End If

        Dim Cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' Parameters are added under the same tests that put their placeholders into the SQL,
        ' because every placeholder needs a matching parameter. @Id_Empresa appears in both
        ' branches, so it is always added.
        If Trim(Id_Usuario) <> "" Then Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Id_Usuario))
        Cmd.Parameters.AddWithValue("@Id_Empresa", If(Glb_Id_Empresa, ""))
        If Trim(Id_Banco) <> "" Then Cmd.Parameters.AddWithValue("@Id_Banco", Id_Banco)
        Da = New SqlClient.SqlDataAdapter(Cmd)
        Ds = New DataSet
        Da.Fill(Ds)
        ' Column captions default to the column names, so the combo shows the Cuenta text (column
        ' 1) and returns id_cuenta (column 0) as its value.
        Combo.DataSource = Ds.Tables(0)
        Combo.DisplayMember = Ds.Tables(0).Columns(1).Caption.ToString
        Combo.ValueMember = Ds.Tables(0).Columns(0).Caption.ToString.Trim
        Cmd = Nothing
        Exit Sub
Error_:
        Cmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( PubRellenarCtaBancos )")
    End Sub

    ''' <summary>
    ''' Builds the account label in code, with the same parts as the SQL label in
    ''' pubRellenarCboCtaBancos but with a space before the parenthesis. For example, 7, "123",
    ''' "B1", "E1", "S1", "MXN" gives "0007 (123) B1, E1 [S1] MXN", which does not equal the SQL
    ''' text as a string.
    ''' </summary>
    Public Function pubCtaBancos(ByVal Id_Cuenta As Integer,
                                 ByVal Cuenta As String,
                                 ByVal Id_Banco As String,
                                 ByVal Id_Empresa As String,
                                 ByVal Id_Sucursal As String,
                                 ByVal Moneda As String) As String

        pubCtaBancos = Format(Id_Cuenta, "0000") + " " + "(" + Trim(Cuenta) + ") "
        pubCtaBancos = pubCtaBancos + Trim(Id_Banco) + ", " + Trim(Id_Empresa) + " "
        pubCtaBancos = pubCtaBancos + "[" + Trim(Id_Sucursal) + "] "
        pubCtaBancos = pubCtaBancos + Trim(Moneda)

    End Function

    Public Sub pubRellenarCboBancos(Combo As System.Windows.Forms.ComboBox, Optional Todas As Boolean = True)
        Dim Sql As String = ""

        On Error GoTo Error_
        Sql = ""
        Sql = Sql & " Select id_banco   "
        Sql = Sql & " From Bancos       "
        Sql = Sql & " Order By Id_Banco "

        Dim Cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Dim Reader As SqlClient.SqlDataReader = Cmd.ExecuteReader()
        Combo.Items.Clear()
        If Todas Then Combo.Items.Add("TODOS")
        If Reader.HasRows Then
            While Reader.Read
                Combo.Items.Add(Reader.Item("Id_banco"))
            End While
        End If
        Reader.Close()
        Reader = Nothing
        Cmd = Nothing
        Exit Sub
Error_:
        Reader = Nothing
        Cmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( PermisoCuentaBancaria )")
    End Sub
#End Region

#Region "Transferencia de Meses (01) y Cierre de Meses ( 04)"
    ''' <summary>
    ''' Deletes rows from Tabla inside Transa and returns the number of rows removed. An empty Tabla
    ''' returns 0 without touching the database. An empty SqlCriterio deletes every row in the
    ''' table. SqlCriterio is a raw condition given without the Where keyword.
    ''' </summary>
    Function Elimina_TablaOFI(Tabla As String, SqlCriterio As String,
                           Transa As SqlClient.SqlTransaction) As Integer
        Dim Sql As String = ""
        Dim Criterio As String
        Elimina_TablaOFI = 0
        If Len(Trim(Tabla)) = 0 Then Exit Function
        If Len(Trim(SqlCriterio)) = 0 Then
            Criterio = ""
        Else
            Criterio = " Where " & SqlCriterio
        End If
        ' The error handler starts only here, after the argument checks. An error returns 0 after
        ' a message, which callers cannot tell apart from a delete that found no rows.
        On Error GoTo Error_
        Sql = " Delete From " & Tabla & " " & Criterio
        Dim Cmd As SqlClient.SqlCommand
        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)
        ' RecAfe receives the affected-row count; the two insert functions below use it the same
        ' way.
        RecAfe = Cmd.ExecuteNonQuery
        Cmd = Nothing
        Elimina_TablaOFI = RecAfe

        Exit Function
Error_:
        Cmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Elimina_TablaOFI )")
        Elimina_TablaOFI = 0
    End Function

    ''' <summary>
    ''' Inserts one row into Tabla using a fixed list of 24 movement columns, inside Transa.
    ''' SqlValores must hold exactly 24 SQL-formatted values in the same order, with texts quoted
    ''' and dates in a form SQL Server accepts. Returns the rows inserted, or -1 on error, so a
    ''' failure differs from 0.
    ''' </summary>
    Function Inserta_TesMovOFI(Tabla As String, SqlValores As String,
                            Transa As SqlClient.SqlTransaction) As Integer

        Dim Sql As String = ""
        On Error GoTo Error_
        Sql = ""

        Sql = Sql & " id_cuenta,     "
        Sql = Sql & " movimiento,    "
        Sql = Sql & " autonumsuc,    "
        Sql = Sql & " fecha,         "
        Sql = Sql & " periodo,       "
        Sql = Sql & " clave,         "
        Sql = Sql & " sistema,       "
        Sql = Sql & " referencia,    "
        Sql = Sql & " cargo,         "
        Sql = Sql & " abono,         "
        Sql = Sql & " saldo,         "
        Sql = Sql & " concepto,      "
        Sql = Sql & " periodo_conc,  "
        Sql = Sql & " folio_conc,    "
        Sql = Sql & " fecha_conc,    "
        Sql = Sql & " poliza,        "
        Sql = Sql & " fecha_poliza,  "
        Sql = Sql & " folio_aclaracion, "
        Sql = Sql & " fum,           "
        Sql = Sql & " id_usuario,    "
        Sql = Sql & " nombre,        "
        Sql = Sql & " fum_conciliacion,     "
        Sql = Sql & " usuario_conciliacion, "
        Sql = Sql & " tipo_conciliacion     "

        ' The column list is built first and then wrapped in the Insert statement; the table name
        ' is trimmed.
        Sql = " Insert InTo " & Trim(Tabla) & " (" & Sql & ") Values (" & SqlValores & ")"
        Dim Cmd As SqlClient.SqlCommand
        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)

        RecAfe = Cmd.ExecuteNonQuery

        Cmd = Nothing
        Inserta_TesMovOFI = RecAfe
        Exit Function
Error_:
        Inserta_TesMovOFI = -1
        MsgBox("Error al insertar Registros al Sistema, Verifica Datos :" & Chr(13) & Err.Description, MsgBoxStyle.OkOnly, "Error ( Inserta_TesMovOFI )")
    End Function

    ''' <summary>
    ''' Inserts one row into TesSaldos with 58 columns, in this order: account, year, previous
    ''' balance, and cargo, abono and saldo for each month from January to December. These are
    ''' followed by the last movement date, the bank-side previous balance, twelve monthly bank
    ''' balances, the bank's last date, fum, the user and two accounting-account columns. SqlValores
    ''' must list 58 values in that exact order. Returns the rows inserted, or -1 on error.
    ''' </summary>
    Function Inserta_TesSaldosOFI(SqlValores As String, Transa As SqlClient.SqlTransaction) As Integer
        Dim Sql As String = ""
        On Error GoTo Error_

        Sql = ""
        Sql = Sql & "id_cuenta,"
        Sql = Sql & "ejercicio,"
        Sql = Sql & "saldoant,"
        Sql = Sql & "cargo_ene,"
        Sql = Sql & "abono_ene,"
        Sql = Sql & "saldo_ene,"
        Sql = Sql & "cargo_feb,"
        Sql = Sql & "abono_feb,"
        Sql = Sql & "saldo_feb,"
        Sql = Sql & "cargo_mar,"
        Sql = Sql & "abono_mar,"
        Sql = Sql & "saldo_mar,"
        Sql = Sql & "cargo_abr,"
        Sql = Sql & "abono_abr,"
        Sql = Sql & "saldo_abr,"
        Sql = Sql & "cargo_may,"
        Sql = Sql & "abono_may,"
        Sql = Sql & "saldo_may,"
        Sql = Sql & "cargo_jun,"
        Sql = Sql & "abono_jun,"
        Sql = Sql & "saldo_jun,"
        Sql = Sql & "cargo_jul,"
        Sql = Sql & "abono_jul,"
        Sql = Sql & "saldo_jul,"
        Sql = Sql & "cargo_ago,"
        Sql = Sql & "abono_ago,"
        Sql = Sql & "saldo_ago,"
        Sql = Sql & "cargo_sep,"
        Sql = Sql & "abono_sep,"
        Sql = Sql & "saldo_sep,"
        Sql = Sql & "cargo_oct,"
        Sql = Sql & "abono_oct,"
        Sql = Sql & "saldo_oct,"
        Sql = Sql & "cargo_nov,"
        Sql = Sql & "abono_nov,"
        Sql = Sql & "saldo_nov,"
        Sql = Sql & "cargo_dic,"
        Sql = Sql & "abono_dic,"
        Sql = Sql & "saldo_dic,"
        Sql = Sql & "fechaultmov,"
        Sql = Sql & "bcosalant,"
        Sql = Sql & "bcosaldo_ene,"
        Sql = Sql & "bcosaldo_feb,"
        Sql = Sql & "bcosaldo_mar,"
        Sql = Sql & "bcosaldo_abr,"
        Sql = Sql & "bcosaldo_may,"
        Sql = Sql & "bcosaldo_jun,"
        Sql = Sql & "bcosaldo_jul,"
        Sql = Sql & "bcosaldo_ago,"
        Sql = Sql & "bcosaldo_sep,"
        Sql = Sql & "bcosaldo_oct,"
        Sql = Sql & "bcosaldo_nov,"
        Sql = Sql & "bcosaldo_dic,"
        Sql = Sql & "bcofechaultmov,"
        Sql = Sql & "fum,"
        Sql = Sql & "id_usuario,"
        Sql = Sql & "ctactb1,"
        ' The last column has no trailing comma because the list is closed by the parenthesis
        ' added below.
        Sql = Sql & "ctactb2"

        Sql = " Insert InTo TesSaldos (" & Sql & ") " & "VALUES (" & SqlValores & ")"

        Dim Cmd As SqlClient.SqlCommand
        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)

        RecAfe = Cmd.ExecuteNonQuery

        Cmd = Nothing
        Inserta_TesSaldosOFI = RecAfe
        Exit Function
Error_:
        Inserta_TesSaldosOFI = -1
        MsgBox("Error Al insertar Saldos Tesorería " & Chr(13) & Err.Description, MsgBoxStyle.OkOnly, "Error ( Inserta_TesSaldosOFI )")

    End Function
#End Region

End Module
