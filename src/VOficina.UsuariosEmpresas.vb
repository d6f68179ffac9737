' Helpers that run SQL on the shared connection Conexiones.Glb_cnnServer to fill combo boxes,
' count rows for existence checks, insert records and read per-user settings. Some of them only
' build poliza query text, keep a local report file in step with a remote copy, create folders or
' prune empty XML attributes. Each database method makes its own SqlCommand on that one
' connection, so it must already be open. Each reader is closed before returning so the next
' command can run. Several methods also write module-level variables (report paths, ExisteCuenta,
' ActualizaCowsumTodos) that other code reads after the call. Most errors are caught by On Error
' jumps that set a fallback return value, often with a message box.
Imports System.Data.SqlClient
Imports System.Data.dataRowView
Imports System.IO
Imports System.IO.Path
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Guifreaks.NavigationBar
Imports Microsoft.VisualBasic.FileIO
Imports System.Xml.Linq
Imports System.Windows.Forms

Partial Module VOficina

    ''' <summary>
    ''' Strips attributes whose value is an empty string from the element, except any named "sello",
    ''' which is kept even when empty. The element is changed in place and the same instance is
    ''' returned. With includeChildNodes it also cleans every descendant element. Elements
    ''' themselves are never removed, only attributes.
    ''' </summary>
    Private Function RemoverNodosVacios(ByVal el As XElement,
                                            Optional ByVal includeChildNodes As Boolean = False) As XElement
        Dim atributo As XAttribute = el.LastAttribute

        While atributo IsNot Nothing
            ' The previous attribute must be read before Remove, because a removed attribute no
            ' longer has a parent and its PreviousAttribute would be Nothing, ending the walk
            ' early.
            Dim priorAttr = atributo.PreviousAttribute
            If atributo.Value = "" Then
                ' The empty branch is what keeps an empty "sello" attribute in place.
                If atributo.Name = "sello" Then
                Else
                    atributo.Remove()
                End If
            End If
            atributo = priorAttr
        End While
        If includeChildNodes Then
            ' Descendants already yields elements at every depth, so each recursive call uses the
            ' default False; passing True would process deeper elements more than once.
            For Each childEl In el.Descendants
                Call RemoverNodosVacios(childEl)

            Next
        End If

        Return el
    End Function

    Sub CargaRFCEmpresas(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Dim Reader As SqlDataReader, Cuantos As Integer = 0
        Sql = ""
        Sql = Sql & " Select Distinct           "
        Sql = Sql & " Rfc From Gob_Empresas         "
        Sql = Sql & " Where Estatus = 'ACTIVO'  "
        Sql = Sql & " Order by Rfc ASC          "

        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) '' GLOBAL
        Reader = Query.ExecuteReader
        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If
        If Reader.HasRows Then
            While Reader.Read
                ' Values are trimmed before they are added, so the combo text may differ from the
                ' stored value by surrounding spaces.
                Combo.Items.Add(Trim(Reader.Item("RFC")))
            End While
        End If
        Reader.Close()
        Query = Nothing
        Reader = Nothing
        Exit Sub
Err_Renamed:
        If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
        Query = Nothing
        Reader = Nothing
        MsgBox(Err().Description, vbOKOnly, "Error ( CargaRFCEmpresas )")
    End Sub

    ''' <summary>
    ''' Returns SQL text for the detail lines of one poliza joined to its header; it does not run
    ''' it. The trailing numbers mark column ordinals, so callers that read columns by index depend
    ''' on this exact order.
    ''' </summary>
    Function EstableceSqlPoliza(ByVal Poliza As String) As String
        Dim Sql As String
        Sql = ""
        Sql = Sql & " Select            "
        Sql = Sql & " PD.id_Empresa,    " '0
        Sql = Sql & " PD.Id_Sucursal,   " '1
        Sql = Sql & " PD.Fecha,         " '2
        Sql = Sql & " PD.Poliza,        " '3
        Sql = Sql & " PD.Serie,         " '4
        Sql = Sql & " PD.Renglon,       " '5
        Sql = Sql & " PD.Numero,        " '6
        Sql = Sql & " PD.id_CuentaCtb,  " '7
        Sql = Sql & " P.Usuario,            " '8
        ' Correlated subquery: the account name is looked up per row from Cuentasctb for the same
        ' company and account.
        Sql = Sql & " (Select Nombre From Cuentasctb        "
        Sql = Sql & " Where id_empresa  = PD.ID_Empresa     "
        Sql = Sql & " And Id_Cuentactb  = PD.Id_Cuentactb) As NomCuentactb,    " '9
        Sql = Sql & " PD.Debe,          " '10
        Sql = Sql & " PD.Haber,         " '11
        Sql = Sql & " PD.Concepto,      " '12
        ' Coalesce turns NULL Referencia, Sublibro and NomSublibro into empty strings, so readers
        ' of these three columns never get DBNull.
        Sql = Sql & " Coalesce(PD.Referencia,'')Referencia," '13
        Sql = Sql & " Coalesce(PD.Sublibro,'') Sublibro," '14
        Sql = Sql & " Coalesce(PD.NomSublibro,'') as NomSublibro, " '15
        Sql = Sql & " PD.AutoNumSuc     " '16
        Sql = Sql & " From PolizasDet PD, Polizas P         "
        Sql = Sql & " Where P.Poliza    = PD.Poliza         "
        ' The poliza value is embedded as text: it is trimmed and each single quote is doubled, so
        ' O'X becomes 'O''X' inside the literal.
        Sql = Sql & " And PD.Poliza     = '" & Replace(Trim(Poliza), "'", "''") & "'  "
        Sql = Sql & " Order By Renglon  "
        EstableceSqlPoliza = Sql
    End Function
    ''' <summary>
    ''' Same query shape over the capture tables PolizasCapturaDet and PolizasCaptura, but with 15
    ''' columns. It has no Sublibro or NomSublibro, so AutoNumSuc is ordinal 14 here instead of 16.
    ''' Referencia is not coalesced and can come back as DBNull.
    ''' </summary>
    Function EstableceSqlPolizaCaptura(ByVal Poliza As String) As String
        Dim Sql As String
        Sql = ""
        Sql = Sql & " Select                "
        Sql = Sql & " PD.id_Empresa,        " '0
        Sql = Sql & " PD.Id_Sucursal,       " '1
        Sql = Sql & " PD.Fecha,             " '2
        Sql = Sql & " PD.Poliza,            " '3
        Sql = Sql & " PD.Serie,             " '4
        Sql = Sql & " PD.Renglon,           " '5
        Sql = Sql & " PD.Numero,            " '6
        Sql = Sql & " PD.id_CuentaCtb,      " '7
        Sql = Sql & " P.Usuario,            " '8
        Sql = Sql & " (Select Nombre From Cuentasctb    "
        Sql = Sql & " Where id_empresa = PD.ID_Empresa  "
        Sql = Sql & " And Id_Cuentactb = PD.Id_Cuentactb ) As NomCuentactb,    " '9
        Sql = Sql & " PD.Debe,              " '10
        Sql = Sql & " PD.Haber,             " '11
        Sql = Sql & " PD.Concepto,          " '12
        Sql = Sql & " PD.Referencia,        " '13
        Sql = Sql & " PD.AutoNumSuc         " '14
        Sql = Sql & " From PolizasCapturaDet PD , PolizasCaptura P  "
        Sql = Sql & " Where P.Poliza = PD.Poliza                    "
        Sql = Sql & " And P.Poliza = '" & Replace(Trim(Poliza), "'", "''") & "'         "
        Sql = Sql & " Order By Renglon      "
        EstableceSqlPolizaCaptura = Sql
    End Function


    ''' <summary>
    ''' The count starts at 1, so the result is matches plus one. For example "1.2.3" with "." gives
    ''' 3, the number of segments. An empty text gives 1.
    ''' </summary>
    Function CuentaNiveles(ByVal sTexto As String, ByVal sCar As String) As Integer
        '-------------------------------------------------------------------
        '----Sirve para determinar el numero de veces que se encuentra   ---
        '----el caracter en el texto                                     ---
        '-------------------------------------------------------------------
        Dim iCont As Integer
        Dim iCuenta As Integer = 1
        For iCont = 1 To Len(sTexto)
            ' Every start position is tested, so overlapping matches all count: "aaa" with "aa"
            ' matches at positions 1 and 2 and returns 3. Near the end Mid returns a shorter
            ' string, which cannot equal a longer sCar. An empty sCar matches at every position,
            ' giving Len(sTexto) + 1.
            If sCar = Mid(sTexto, iCont, Len(sCar)) Then
                iCuenta += 1
            End If
        Next
        CuentaNiveles = iCuenta
    End Function
    ''' <summary>
    ''' Same algorithm and results as CuentaNiveles, including the starting count of 1 and counting
    ''' of overlapping matches.
    ''' </summary>
    Function CuentaPalabra(ByVal sTexto As String, ByVal sCar As String) As Integer
        '-------------------------------------------------------------------
        '----Sirve para determinar el numero de veces que se encuentra   ---
        '----el caracter en el texto                                     ---
        '-------------------------------------------------------------------
        Dim iCont As Integer
        Dim iCuenta As Integer = 1
        For iCont = 1 To Len(sTexto)
            If sCar = Mid(sTexto, iCont, Len(sCar)) Then
                iCuenta += 1
            End If
        Next
        CuentaPalabra = iCuenta
    End Function
    ''' <summary>
    ''' Returns sEstatus of the CLI_EdoCta row whose Cve_Documento matches. ExecuteScalar returns
    ''' Nothing when no row matches. There is no error handler, so database exceptions reach the
    ''' caller.
    ''' </summary>
    Public Function DameEstatusDeposito(ByVal CveMovimiento As String) As String
        Dim Sql As String
        Dim Estatus As String
        Sql = "Select sEstatus From CLI_EdoCta Where Cve_Documento = @CveMovimiento"
        Dim cm As New SqlCommand(Sql, Conexiones.Glb_cnnServer) 'GLOBAL
        cm.Parameters.AddWithValue("@CveMovimiento", Trim(CveMovimiento))
        Estatus = cm.ExecuteScalar
        cm = Nothing

        Return Estatus
    End Function


    ''' <summary>
    ''' Counts Gob_Empresas rows matching both RFC and user. An error returns 0 after a message, so
    ''' by return value alone an error looks the same as no match.
    ''' </summary>
    Function ExisteRfcEmpresa(ByVal RFC As String, ByVal Usuario As String) As Integer
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Sql = ""
        Sql = Sql & " Select Count(*) As Cuenta         "
        Sql = Sql & " From  Gob_Empresas                    "
        Sql = Sql & " Where RFC      = @RFC   "
        Sql = Sql & " And id_Usuario = @Usuario"
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) ''GLOBAL
        Query.Parameters.AddWithValue("@RFC", Trim(RFC))
        Query.Parameters.AddWithValue("@Usuario", Trim(Usuario))

        ExisteRfcEmpresa = Query.ExecuteScalar
        Query = Nothing
        Exit Function
Err_Renamed:
        Query = Nothing
        ExisteRfcEmpresa = 0
        MsgBox(Err().Description, vbOKOnly, "Error ( ExisteRfcEmpresa )")
    End Function

    ''' <summary>
    ''' Counts Gob_Empresas rows with the given RFC across all users, with no user filter. Returns 0
    ''' after a message on error.
    ''' </summary>
    Function ExisteSerialUsuario(ByVal RFC As String) As Integer
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Cuenta "
        Sql = Sql & " From  Gob_Empresas    "
        Sql = Sql & " Where RFC = @RFC   "
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) ''GLOBAL
        Query.Parameters.AddWithValue("@RFC", Trim(RFC))
        ExisteSerialUsuario = Query.ExecuteScalar
        Query = Nothing
        Exit Function
Err_Renamed:
        Query = Nothing
        ExisteSerialUsuario = 0
        MsgBox(Err().Description, vbOKOnly, "Error ( ExisteRfcEmpresa )")
    End Function

    ''' <summary>
    ''' Number of Gob_Empresas rows owned by the user. Returns 0 after a message on error.
    ''' </summary>
    Function DameNumEmpresasUsuario(ByVal id_Usuario As String) As Integer
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Cuenta "
        Sql = Sql & " From  Gob_Empresas    "
        Sql = Sql & " Where Id_Usuario = @id_Usuario   "
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) ''GLOBAL
        Query.Parameters.AddWithValue("@id_Usuario", Trim(id_Usuario))
        DameNumEmpresasUsuario = Query.ExecuteScalar
        Query = Nothing
        Exit Function
Err_Renamed:
        Query = Nothing
        DameNumEmpresasUsuario = 0
        MsgBox(Err().Description, vbOKOnly, "Error ( DameNumEmpresasUsuario )")
    End Function

    ''' <summary>
    ''' Inserts one user/serial pair into EquiposUsuarios. Nothing is checked first, so duplicates
    ''' depend on the table's constraints.
    ''' </summary>
    Function InsertaEquipoUsuario(ByVal Id_Usuario As String, ByVal Serial As String) As Boolean
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Sql = ""
        Sql = Sql & " Insert Into       "
        Sql = Sql & " EquiposUsuarios   "
        Sql = Sql & " (id_Usuario,      "
        Sql = Sql & " Serial )          "
        Sql = Sql & " Values            "
        Sql = Sql & " (@Id_Usuario,    "
        Sql = Sql & " @Serial)         "

        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer)  '''  GLOBAL
        ' If(x, "") sends an empty string instead of Nothing; unlike most methods here, the values
        ' are not trimmed.
        Query.Parameters.AddWithValue("@Id_Usuario", If(Id_Usuario, ""))
        Query.Parameters.AddWithValue("@Serial", If(Serial, ""))
        Query.ExecuteNonQuery()
        Query = Nothing
        ' Returning here keeps the success path out of the handler. Any error, such as a
        ' constraint violation, returns False with no message.
        Return True
Err_Renamed:
        Query = Nothing
        Return False
    End Function


    ''' <summary>
    ''' Looks up the report in FechaReportes and makes sure a current local copy exists, writing the
    ''' shared variables RutaReporteLocal, RutaReporteRemoto, RUTA_REPORTE_AIMPRIMIR, NombreReporte
    ''' and FechaReporteLocal for later use. It returns True when there is no row, when the local
    ''' file is current, when the user declines an update or after a download. It returns False when
    ''' the user declines a first download or on any error.
    ''' </summary>
    Function ChecarVersionReporte(ByVal Reporte As String) As Boolean

        Dim Sql As String, Query As SqlCommand, Reader As SqlDataReader
        Sql = ""
        Sql = Sql & " Select Reporte,       "
        Sql = Sql & " Reporte,              "
        Sql = Sql & " FechaActualizacion,   "
        Sql = Sql & " Sistema,  "
        Sql = Sql & " RutaReporteRemoto,    "
        Sql = Sql & " RutaReporteLocal      "
        Sql = Sql & " From FechaReportes    "
        Sql = Sql & " Where Reporte = @Reporte    "

        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer)   '''  GLOBAL
        Query.Parameters.AddWithValue("@Reporte", Trim(Reporte))
        Reader = Query.ExecuteReader
        ' The shared values are reset before the lookup, so a report with no row leaves empty
        ' paths rather than those of the previously checked report.
        RUTA_REPORTE_AIMPRIMIR = ""
        NombreReporte = Reporte
        RutaReporteLocal = ""
        RutaReporteRemoto = ""
        FechaReporteLocal = ""
        Try
            If Reader.HasRows = True Then
                Reader.Read()
                NombreReporte = Trim(Reader.Item("Reporte"))
                RutaReporteLocal = Trim(Reader.Item("RutaReporteLocal"))
                RutaReporteRemoto = Trim(Reader.Item("RutaReporteRemoto"))
                ' Unlike RutaReporteLocal, this copy is not trimmed.
                RUTA_REPORTE_AIMPRIMIR = Reader.Item("RutaReporteLocal")
                If File.Exists(RutaReporteLocal) = True Then

                    ' The timestamp is formatted to whole seconds and parsed back with CDate, so
                    ' the comparison below ignores fractions of a second.
                    FechaReporteLocal = Format(File.GetLastWriteTime(Reader.Item("RutaReporteLocal")), "dd/MM/yyyy HH:mm:ss")

                    ' Only a local file strictly older than FechaActualizacion triggers an update;
                    ' an equal or newer file is left alone.
                    If CDate(FechaReporteLocal) < CDate(Reader.Item("FechaActualizacion")) Then


                        If MsgBox("El Reporte Local : " & NombreReporte & " Sera Actualizado" & vbCr &
                           "Deseas ContinuarGlb_cnnServerla actualizacion de este Reporte ?",
                           vbQuestion + vbYesNo, "Confirmar Actualizacion Reporte Local : " & NombreReporte) = vbNo Then
                            Reader.Close()
                            Query = Nothing
                            Reader = Nothing
                            ' Declining an update still returns True, because an older local file
                            ' exists and can still be used.
                            Return True
                        End If
                        ' The arguments are empty user name and password, showUI True, a 1000 ms
                        ' connection timeout and overwrite True. A failed download throws and ends
                        ' in the Catch block, returning False.
                        My.Computer.Network.DownloadFile(RutaReporteRemoto, RutaReporteLocal, "", "", True, 1000, True)

                        MsgBox("El Reporte " & "'" & Trim(NombreReporte) & "' se Actualizo Correctamente", vbInformation,
                               "Reporte Actualizado Correctamente")
                        Reader.Close()
                        Query = Nothing
                        Reader = Nothing

                        Return True
                    End If

                    Reader.Close()
                    Query = Nothing
                    Reader = Nothing
                    Return True
                Else
                    ' No local file exists. Declining returns False, since nothing is available to
                    ' print.
                    If MsgBox("El Reporte Local: " & NombreReporte & " Sera Descargado " & vbCr &
                           "Deseas ContinuarGlb_cnnServerla descarga de este reporte ?",
                           vbQuestion + vbYesNo, "Confirmar Descarga Reporte Local : " & NombreReporte) = vbNo Then
                        Reader.Close()
                        Query = Nothing
                        Reader = Nothing
                        ChecarVersionReporte = False
                        Exit Function

                    End If
                    ' The target folder may not exist yet when the file is missing, and the
                    ' download needs it.
                    If Directory.Exists(GetDirectoryName(RutaReporteLocal)) = False Then
                        Directory.CreateDirectory(GetDirectoryName(RutaReporteLocal))
                    End If

                    My.Computer.Network.DownloadFile(RutaReporteRemoto, RutaReporteLocal, "", "", True, 1000, True)

                    MsgBox("El Reporte " & "'" & Trim(NombreReporte) & "' se Descargo correctamente", vbInformation,
                           "Reporte Descargado Correctamente")
                    Reader.Close()
                    Query = Nothing
                    Reader = Nothing
                    Return True
                End If
            Else
                Reader.Close()
                Query = Nothing
                Reader = Nothing
                Return True
            End If

        Catch ex As Exception
            ' Any failure, including a download error, closes the reader and returns False with
            ' the message.
            If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
            Reader = Nothing
            Query = Nothing
            ChecarVersionReporte = False
            MsgBox(ex.Message, vbOKCancel + vbCritical, "Error al Revisar la Version del Reporte")
        End Try

    End Function

    ''' <summary>
    ''' Computes the next two-digit company key for a user from the highest non-empty clave. With no
    ''' rows Max gives NULL, which Coalesce turns into '01', so the first key returned is "02". A
    ''' max of "07" becomes 8 and then "08". Max compares clave as text, so keys must stay
    ''' zero-padded to two digits for it to match numeric order. After "99" the result is "100".
    ''' </summary>
    Function DameClaveEmpresaUsuario(ByVal id_Usuario As String) As String
        Dim Sql As String, Query As SqlCommand, Reader As SqlDataReader
        On Error GoTo ErrCheck
        Sql = ""
        Sql = Sql & " Select "
        Sql = Sql & " Coalesce(Max(clave),'01') As Clave        "
        Sql = Sql & " From Gob_empresas     "
        Sql = Sql & " Where clave <> '' "
        Sql = Sql & " And id_usuario = @id_Usuario"
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) '""GLOBAL
        Query.Parameters.AddWithValue("@id_Usuario", Trim(id_Usuario))
        Reader = Query.ExecuteReader
        DameClaveEmpresaUsuario = "01"
        If Reader.HasRows Then
            Reader.Read()
            ' Late binding turns the text key plus 1 into a number. A non-numeric clave raises an
            ' error and the handler returns "00".
            DameClaveEmpresaUsuario = String.Format("{0:00}", CInt(Reader.Item("Clave") + 1))
        End If
        Reader.Close()

        Query = Nothing
        Reader = Nothing
        Exit Function
ErrCheck:
        If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
        ' The handler also sets the module-level ExisteCuenta to False.
        ExisteCuenta = False
        DameClaveEmpresaUsuario = "00"
        MsgBox(Err().Description, vbCritical, "Error ( DameClaveEmpresaUsuario )")
    End Function

    ''' <summary>
    ''' Returns the PdfEmitidos or PdfRecibidos setting for the user's company with this RFC. It
    ''' returns "" when no row matches and, silently, on any error, which also sets ExisteCuenta to
    ''' False.
    ''' </summary>
    Function DameFormatoReporteEmpresaUsuario(ByVal id_Usuario As String, ByVal Tipo As String, ByVal Rfc As String) As String
        Dim Sql As String, Query As SqlCommand, Reader As SqlDataReader
        On Error GoTo ErrCheck
        Sql = ""
        Sql = Sql & " Select "
        Sql = Sql & " PdFRecibidos, "
        Sql = Sql & " PdfEmitidos   "
        Sql = Sql & " From Gob_empresas "
        Sql = Sql & " Where id_usuario = @id_Usuario"
        Sql = Sql & " And Rfc = @Rfc"
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) '""GLOBAL
        Query.Parameters.AddWithValue("@id_Usuario", Trim(id_Usuario))
        Query.Parameters.AddWithValue("@Rfc", Trim(Rfc))
        Reader = Query.ExecuteReader
        DameFormatoReporteEmpresaUsuario = ""
        If Reader.HasRows Then
            Reader.Read()
            ' The test is case-sensitive: only uppercase "EMITIDOS" selects PdfEmitidos, and any
            ' other Tipo reads PdfRecibidos.
            If Trim(Tipo) = "EMITIDOS" Then
                ' A DBNull column value cannot convert to String, so it raises an error and the
                ' handler returns "".
                DameFormatoReporteEmpresaUsuario = Reader.Item("PDFEmitidos")
            Else
                DameFormatoReporteEmpresaUsuario = Reader.Item("PDFRecibidos")
            End If


        End If
        Reader.Close()

        Query = Nothing
        Reader = Nothing

        Exit Function
ErrCheck:
        If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
        ExisteCuenta = False
        DameFormatoReporteEmpresaUsuario = ""

    End Function

    ''' <summary>
    ''' Returns RutaPdf for a UUID belonging to the user from XmlEmitidos or XmlRecibidos. It
    ''' returns "" when no row matches or on any error, with no message.
    ''' </summary>
    Function DameRutaPDFXmlUsuario(ByVal Tipo As String, ByVal UUID As String, ByVal id_Usuario As String) As String
        Dim Sql As String, Query As SqlCommand, Reader As SqlDataReader
        On Error GoTo ErrCheck
        Sql = ""
        Sql = Sql & " Select    "
        Sql = Sql & " RutaPdf   "
        ' Tipo is upper-cased here, so any casing of "emitidos" selects XmlEmitidos. The table
        ' name comes only from these two literals, and the user values go through parameters.
        If Trim(UCase(Tipo)) = "EMITIDOS" Then
            Sql = Sql & " From XmlEmitidos "
        Else
            Sql = Sql & " From XmlRecibidos "
        End If

        Sql = Sql & " Where Id_usuario  = @id_Usuario"
        Sql = Sql & " And UUID          = @UUID"
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer)  ''GLOBAL
        Query.Parameters.AddWithValue("@id_Usuario", Trim(id_Usuario))
        Query.Parameters.AddWithValue("@UUID", Trim(UUID))
        Reader = Query.ExecuteReader
        DameRutaPDFXmlUsuario = ""
        If Reader.HasRows Then
            Reader.Read()

            DameRutaPDFXmlUsuario = Reader.Item("RutaPdf")
        End If
        Reader.Close()

        Query = Nothing
        Reader = Nothing

        Exit Function
ErrCheck:
        If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
        DameRutaPDFXmlUsuario = ""

    End Function
    ''' <summary>
    ''' Creates the four configured XML download and organize folders when their paths are not
    ''' blank, plus one fixed folder on drive C. CreateDirectory also builds missing parent folders.
    ''' There is no error handler, so a bad path or missing permission raises to the caller.
    ''' </summary>
    Sub CrearCarpetasDescargaXML()

        Dim NewFolder As DirectoryInfo
        If Trim(RUTA_DESCARGARXML_EMITIDOS) <> "" Then
            If Directory.Exists(RUTA_DESCARGARXML_EMITIDOS) = False Then
                NewFolder = Directory.CreateDirectory(RUTA_DESCARGARXML_EMITIDOS)
            End If
        End If
        If Trim(RUTA_DESCARGARXML_RECIBIDOS) <> "" Then
            If Directory.Exists(RUTA_DESCARGARXML_RECIBIDOS) = False Then
                NewFolder = Directory.CreateDirectory(RUTA_DESCARGARXML_RECIBIDOS)
            End If
        End If


        If Trim(RUTA_ORGANIZARXML_RECIBIDOS) <> "" Then
            If Directory.Exists(RUTA_ORGANIZARXML_RECIBIDOS) = False Then
                NewFolder = System.IO.Directory.CreateDirectory(RUTA_ORGANIZARXML_RECIBIDOS)
            End If
        End If
        If Trim(RUTA_ORGANIZARXML_EMITIDOS) <> "" Then
            If Directory.Exists(RUTA_ORGANIZARXML_EMITIDOS) = False Then
                NewFolder = Directory.CreateDirectory(RUTA_ORGANIZARXML_EMITIDOS)
            End If
        End If


        ' This folder is created whatever the configured paths hold.
        If Directory.Exists("C:\JOKER ERP\SAT\CFDI RECIBIDOS") = False Then
            NewFolder = Directory.CreateDirectory("C:\JOKER ERP\SAT\CFDI RECIBIDOS")
        End If


    End Sub



    Sub CargaCentrosCostoConta(ByVal Combo As ComboBox, ByVal Empresa As String)
        ' Errors end the fill without a message. A failed query leaves the combo as it was,
        ' or partly filled.
        On Error GoTo ErrCheck
        Dim Sql As String, Query As SqlCommand
        Dim Reader As SqlDataReader
        Sql = ""
        Sql = Sql & " Select id_ccosto          "
        Sql = Sql & " From centroscostoConta    "
        Sql = Sql & " Where id_empresa = @Empresa"
        Sql = Sql & " Order By id_ccosto Asc       "

        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer)   ''eNet GLOBAL
        Query.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Reader = Query.ExecuteReader
        Combo.Items.Clear()
        If Reader.HasRows Then
            Do While Reader.Read
                ' Values are added as read, without trimming, unlike the RFC list.
                Combo.Items.Add(Reader.Item("id_ccosto"))
            Loop
        End If
        Reader.Close()
        Query = Nothing
        Reader = Nothing
        Exit Sub
ErrCheck:
        If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
        Query = Nothing
        Reader = Nothing
    End Sub

    ''' <summary>
    ''' Inserts a cost center with fixed defaults: empty sucursal, nivel '0', empty naturaleza,
    ''' afectable 'SI' and empty Cuenta1 to Cuenta3. The user comes from NetVariables.Glb_Usuario.
    ''' It does no duplicate check; ExisteCentroCostoConta counts rows on the same company, type and
    ''' id.
    ''' </summary>
    Function InsertaCentroCostoConta(ByVal Empresa As String, ByVal Tipo As String,
                               ByVal CentroCosto As String, ByVal Nombre As String) As Boolean
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Sql = ""
        Sql = Sql & " Insert Into           "
        Sql = Sql & " CentrosCostoConta (   "
        Sql = Sql & " tipo_Costo,   "
        Sql = Sql & " id_empresa,   "
        Sql = Sql & " id_sucursal,  "
        Sql = Sql & " id_Ccosto,    "
        Sql = Sql & " nombre,       "
        Sql = Sql & " nivel,        "
        Sql = Sql & " naturaleza,   "
        Sql = Sql & " afectable,    "
        Sql = Sql & " Cuenta1,      "
        Sql = Sql & " Cuenta2,      "
        Sql = Sql & " Cuenta3,      "
        Sql = Sql & " fum,          "
        Sql = Sql & " id_Usuario)   "
        Sql = Sql & " Values    (   "
        Sql = Sql & "@Tipo,      "
        Sql = Sql & "@Empresa,   "
        Sql = Sql & "'',    "
        Sql = Sql & "@CentroCosto,   "
        Sql = Sql & "@Nombre,        "
        Sql = Sql & "'0',   "
        Sql = Sql & "'',    "
        Sql = Sql & "'SI',  "
        Sql = Sql & "'',    "
        Sql = Sql & "'',    "
        Sql = Sql & "'',    "
        Sql = Sql & "@Fum ,"
        Sql = Sql & "@Usuario)            "
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) ''GLOBAL
        Query.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        Query.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Query.Parameters.AddWithValue("@CentroCosto", Trim(CentroCosto))
        Query.Parameters.AddWithValue("@Nombre", Trim(Nombre))
        ' The modification time is sent as a string, year first with 24-hour time, not as a date
        ' value.
        Query.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Query.Parameters.AddWithValue("@Usuario", Trim(NetVariables.Glb_Usuario))
        Query.ExecuteNonQuery()
        Query = Nothing
        Return True
Err_Renamed:
        Query = Nothing
        InsertaCentroCostoConta = False
        MsgBox(Err().Description, vbCritical, "Error ( InsertaCentroCostoConta )")
    End Function

    ''' <summary>
    ''' Counts CentrosCostoConta rows for the company, type and id. Returns 0 after a message on
    ''' error, the same value as not found.
    ''' </summary>
    Function ExisteCentroCostoConta(ByVal Empresa As String, ByVal Tipo As String,
                                ByVal CentroCosto As String) As Integer
        On Error GoTo ErrCheck
        Dim Sql As String, Query As SqlCommand

        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Cuenta             "
        Sql = Sql & " From CentrosCostoConta                            "
        Sql = Sql & " Where id_empresa  = @Empresa       "
        Sql = Sql & " And tipo_Costo    = @Tipo          "
        Sql = Sql & " And id_ccosto     = @CentroCosto   "
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer)  ''eNet GLOBAL
        Query.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Query.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        Query.Parameters.AddWithValue("@CentroCosto", Trim(CentroCosto))
        ExisteCentroCostoConta = Query.ExecuteScalar

        Query = Nothing

        Exit Function
ErrCheck:
        Query = Nothing
        ExisteCentroCostoConta = 0
        MsgBox(Err().Description, vbOKOnly, "Error ( ExisteCentroCostoConta )")
    End Function

    ''' <summary>
    ''' Same count as ExisteCentroCostoConta, but over the CentrosCosto table.
    ''' </summary>
    Function ExisteCentroCosto(ByVal Empresa As String, ByVal Tipo As String,
                               ByVal CentroCosto As String) As Integer
        On Error GoTo ErrCheck
        Dim Sql As String, Query As SqlCommand

        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Cuenta     "
        Sql = Sql & " From CentrosCosto "
        Sql = Sql & " Where Id_ccosto = @CentroCosto"
        Sql = Sql & " And tipo_costo  = @Tipo"
        Sql = Sql & " And id_empresa  = @Empresa"
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) ''eNet GLOBAL
        Query.Parameters.AddWithValue("@CentroCosto", Trim(CentroCosto))
        Query.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        Query.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        ExisteCentroCosto = Query.ExecuteScalar

        Query = Nothing

        Exit Function
ErrCheck:
        Query = Nothing
        ExisteCentroCosto = 0
        MsgBox(Err().Description, vbOKOnly, "Error ( ExisteCentroCosto )")
    End Function

    ''' <summary>
    ''' A result of 0 means no Corrales row uses the group. Any nonzero value, including the 1 set
    ''' after an error, means the group is in use or could not be checked.
    ''' </summary>
    Function GrupoAlimentacionSePuedeEliminar(ByVal Grupo As String) As Integer

        Dim Sql As String, Query As SqlCommand
        On Error GoTo ErrCheck
        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) "
        Sql = Sql & " As Cuenta     "
        Sql = Sql & " From Corrales "
        Sql = Sql & " Where Grupo = @Grupo"
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer) ''GLOBAL
        Query.Parameters.AddWithValue("@Grupo", Trim(Grupo))
        ' The function value starts at 0, so this returns the number of Corrales rows that use the
        ' group. It returns 1 after an error.
        GrupoAlimentacionSePuedeEliminar = GrupoAlimentacionSePuedeEliminar + CInt(Query.ExecuteScalar)

        Exit Function
ErrCheck:
        GrupoAlimentacionSePuedeEliminar = 1
        MsgBox(Err().Description, vbOKOnly, "Error ( GrupoAlimentacionSePuedeEliminar )")
    End Function

    ''' <summary>
    ''' Sets NoAnimales for one date and corral inside the caller's transaction, which must belong
    ''' to Glb_cnnServer. Commit or rollback is left to the caller. A statement that matches no rows
    ''' still counts as success.
    ''' </summary>
    Function ActualizaCowsum(ByVal Fecha As String, ByVal Corral As String, ByVal Animales As String, ByVal Transa As SqlTransaction) As Boolean
        On Error GoTo Err_Renamed
        Dim Sql As String, Query As SqlCommand
        Sql = ""
        Sql = Sql & " Update AlimentacionDiaria "
        Sql = Sql & " Set NoAnimales = @Animales "
        Sql = Sql & " Where Fecha    = @Fecha    "
        Sql = Sql & " And Corral     = @Corral   "
        Query = New SqlCommand(Sql, Conexiones.Glb_cnnServer, Transa) ''GLOBAL
        Query.Parameters.AddWithValue("@Animales", Trim(Animales))
        Query.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Query.Parameters.AddWithValue("@Corral", Trim(Corral))
        Query.ExecuteNonQuery()
        ' ActualizaCowsumTodos is overwritten on every call, so after a loop it reflects only the
        ' last call unless the caller also checks each return value.
        ActualizaCowsumTodos = True
        Return True
Err_Renamed:
        Query = Nothing
        ' On error the shared flag and the return value are both False, and the message is shown
        ' before control returns to the caller.
        ActualizaCowsumTodos = False
        ActualizaCowsum = False
        MsgBox(Err().Description, vbCritical, "Error ( ActualizaCowsum )")
    End Function


End Module
