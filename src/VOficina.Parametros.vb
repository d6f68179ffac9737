' Reads and writes the Parametros_Control table and fills a combo box from Asistente_Polizas, all
' through the shared connection returned by Glb_cnnServer. PubParametroAuto and
' PubParametroActualiza build the same row key by joining the trimmed company, branch and user IDs
' that are not blank, so the second can change a value the first created when both get the same
' IDs. Updates only touch rows that already exist, so a parameter must be present, for example
' from an earlier PubParametroAuto call, before PubParametroActualiza can succeed. Errors are
' caught and shown in a message box instead of being thrown.
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Module VOficina
    Public Sub pubRellenarCboAplContable(ByRef Combo As System.Windows.Forms.ComboBox, Optional ByVal Todos As Boolean = False, Optional ByVal Sistema As String = "", Optional ByVal Id_Empresa As String = "")


        On Error GoTo prError

        Dim xSQL As String
        xSQL = ""
        xSQL = xSQL & " Select Asistente From Asistente_Polizas "
        If Len(Trim(Sistema)) > 0 Then
            xSQL = xSQL & " Where Sistema = @Sistema "
        End If
        xSQL = xSQL & " Order By Asistente"

        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If

        Dim Cmd As New SqlCommand(xSQL, Glb_cnnServer())
        ' The parameter is added even when the query has no Where clause, in which case the query
        ' simply does not reference it.
        Cmd.Parameters.AddWithValue("@Sistema", If(Sistema, ""))
        Dim oRs As SqlDataReader

        oRs = Cmd.ExecuteReader
        If oRs.HasRows Then
            Do While oRs.Read
                Combo.Items.Add(oRs("Asistente"))
            Loop
        End If
        oRs.Close()
        oRs = Nothing
        Cmd = Nothing
        Exit Sub
prError:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Rellenar Aplicaciones Contables ")
    End Sub
    ''' <summary>
    ''' Gets a parameter's value, inserting a new row holding Valor_Inicial when no match exists;
    ''' returns an empty string if the insert affects no rows or any error occurs.
    ''' </summary>
    Public Function PubParametroAuto(ByVal Parametro As String, Optional ByVal Id_Empresa As String = "",
                                     Optional ByVal Id_Sucursal As String = "", Optional ByVal Id_Usuario As String = "",
                                     Optional ByVal Sistema As String = "", Optional ByVal Descripcion As String = "",
                                     Optional ByVal Valor_Inicial As String = "") As String

        Dim Llave As String, xSQL As String
        Dim Trabajador As SqlCommand, oRs As SqlDataReader
        Dim Param As String

        On Error GoTo prError
        PubParametroAuto = ""

        Param = UCase(Parametro)
        ' Example: Id_Empresa "01", Id_Sucursal " 02 " and a blank Id_Usuario give Llave "0102".
        Llave = ""
        If Len(Trim(Id_Empresa)) > 0 Then
            Llave = Llave & Trim(Id_Empresa)
        End If
        If Len(Trim(Id_Sucursal)) > 0 Then
            Llave = Llave & Trim(Id_Sucursal)
        End If
        If Len(Trim(Id_Usuario)) > 0 Then
            Llave = Llave & Trim(Id_Usuario)
        End If
        xSQL = ""
        xSQL = xSQL & " Select * From Parametros_Control "
        xSQL = xSQL & " Where id_parametro = @Param "
        ' With a blank key the lookup matches the parameter under any key and takes the first row
        ' read.
        If Len(Trim(Llave)) > 0 Then
            xSQL = xSQL & " And Llave = @Llave "
        End If

        Trabajador = New SqlCommand(xSQL, Glb_cnnServer())
        Trabajador.Parameters.AddWithValue("@Param", Param)
        Trabajador.Parameters.AddWithValue("@Llave", Llave)
        oRs = Trabajador.ExecuteReader
        If oRs.HasRows Then
            oRs.Read()
            PubParametroAuto = oRs("valor")
            oRs.Close()
            oRs = Nothing
            Exit Function
        Else
            oRs.Close()
            oRs = Nothing
        End If


        xSQL = ""
        ' No column list is given, so the values below must follow the table's column order
        ' exactly.
        xSQL = xSQL & " Insert Into           "
        xSQL = xSQL & " Parametros_control    "
        xSQL = xSQL & " Values (              "
        xSQL = xSQL & "@Param, "
        xSQL = xSQL & "@Llave,     "
        xSQL = xSQL & "@Sistema,   "
        xSQL = xSQL & "@Id_Empresa,    "
        xSQL = xSQL & "@Id_Sucursal,   "
        xSQL = xSQL & "@Id_Usuario,    "
        xSQL = xSQL & "@Descripcion,   "
        xSQL = xSQL & "@Valor_Inicial, "
        xSQL = xSQL & "@Fecha, "
        xSQL = xSQL & "@Usuario "
        xSQL = xSQL & ")"

        Dim Parametros As New SqlCommand(xSQL, Glb_cnnServer())
        Parametros.Parameters.AddWithValue("@Param", Trim(Param))
        Parametros.Parameters.AddWithValue("@Llave", Trim(Llave))
        Parametros.Parameters.AddWithValue("@Sistema", Trim(Sistema))
        Parametros.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Parametros.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
        Parametros.Parameters.AddWithValue("@Id_Usuario", Trim(Id_Usuario))
        Parametros.Parameters.AddWithValue("@Descripcion", Trim(Descripcion))
        Parametros.Parameters.AddWithValue("@Valor_Inicial", Trim(Valor_Inicial))
        ' The creation date is passed as a year/month/day text string rather than a Date value.
        Parametros.Parameters.AddWithValue("@Fecha", Format(Date.Now, "yyyy/MM/dd"))
        Parametros.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        ' RecAfe is module-level state and is overwritten here with the number of inserted rows.
        RecAfe = Parametros.ExecuteNonQuery
        If RecAfe <= 0 Then
            MsgBox("No se pudo insertar el parámetro de Control.", MsgBoxStyle.Critical, "Parametros de Control")
            PubParametroAuto = ""
            Parametros = Nothing
            Exit Function
        End If
        ' This returns Valor_Inicial trimmed, the same as the stored copy.
        Return Trim(Valor_Inicial)

prError:
        PubParametroAuto = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Manejar Parametros")
    End Function
    Public Function PubParametroActualiza(ByVal Parametro As String, Optional ByVal Id_Empresa As String = "",
                     Optional ByVal Id_Sucursal As String = "", Optional ByVal Id_Usuario As String = "",
                  Optional ByVal Valor As String = "") As Boolean

        Dim Llave As String, xSQL As String
        Dim Param As String


        On Error GoTo prError
        ' Stays False if the error handler runs, because that path never assigns the result.
        PubParametroActualiza = False

        Param = UCase(Parametro)
        Llave = ""
        If Len(Trim(Id_Empresa)) > 0 Then
            Llave = Llave & Trim(Id_Empresa)
        End If
        If Len(Trim(Id_Sucursal)) > 0 Then
            Llave = Llave & Trim(Id_Sucursal)
        End If
        If Len(Trim(Id_Usuario)) > 0 Then
            Llave = Llave & Trim(Id_Usuario)
        End If

        xSQL = ""
        xSQL = xSQL & " Update Parametros_Control "
        xSQL = xSQL & " Set Valor = @Valor "
        xSQL = xSQL & " Where Id_Parametro = @Param "
        ' Without a key, every row with this parameter ID receives the new value.
        If Len(Trim(Llave)) > 0 Then
            xSQL = xSQL & " And Llave = @Llave "
        End If
        Dim Rst As New SqlCommand(xSQL, Glb_cnnServer())
        Rst.Parameters.AddWithValue("@Valor", If(Valor, ""))
        Rst.Parameters.AddWithValue("@Param", Param)
        Rst.Parameters.AddWithValue("@Llave", Llave)
        RecAfe = Rst.ExecuteNonQuery

        ' Zero affected rows means no matching parameter exists; this function never creates one.
        If RecAfe <= 0 Then
            MsgBox("No se pudo insertar el parámetro de Control.", MsgBoxStyle.Critical, "Parametros de Control")
            PubParametroActualiza = False
            Rst = Nothing
            Exit Function
        End If

        Return True

prError:
        MsgBox(Err.Description, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Error al Actualizar Parametros")
    End Function


End Module
