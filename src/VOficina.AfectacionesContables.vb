' Holds shared helpers for the accounting-allocation screens. One helper uploads a local file to
' an FTP address. The others read SQL Server tables through the shared connection Glb_cnnServer:
' they decide whether a user may authorize payments for an area, fill a combo box with allocation
' codes, and count matching allocation rows. Each database helper closes its reader or drops its
' command before returning. On failure each helper shows a message box and returns False, 0 or
' nothing instead of raising an error.
Partial Module VOficina

  Public Function subirFichero(ByVal RutaLocal As String, ByVal Destino As String, ByVal Dir As String, ByRef Dialogo As String) As Boolean
    '///// FUNCION PARA SUBIR UN ARCHIVO AL FTP DEL SERVIDOR
    Try
      ' Dialogo collects numbered progress markers so the error message shows how far the upload
      ' got before it failed.
      Dialogo += " 1 Y RUTA LOCAL = " & RutaLocal
      Dim infoFichero As System.IO.FileInfo
      infoFichero = New System.IO.FileInfo(RutaLocal)
      Dialogo += " 2 "

      Dim StrFullTargetPathFileName As String = Destino
      Dialogo += " 3 "
      Dim FtpWebRequest1 As System.Net.FtpWebRequest
      ' The outer Try catches failures in this setup, such as a malformed Destino URI or a missing
      ' file, before any stream is opened.
      FtpWebRequest1 = System.Net.WebRequest.Create(New Uri(Destino))
      Dialogo += " 4 "
      FtpWebRequest1.Credentials = New System.Net.NetworkCredential("FTP_USER", "FTP_PASSWORD")
      FtpWebRequest1.KeepAlive = False
      ' Active mode is used, so the server opens the data connection back to this machine.
      FtpWebRequest1.UsePassive = False
      FtpWebRequest1.Method = System.Net.WebRequestMethods.Ftp.UploadFile
      FtpWebRequest1.UseBinary = True
      Dialogo += " 5 "
      ' The declared length is the local file's size at this moment, so the file should not change
      ' while it is being sent.
      FtpWebRequest1.ContentLength = infoFichero.Length

      Dim intBufferLength As Integer = 2048
      ' VB array bounds are inclusive, so this allocates 2049 bytes, but each read asks for at
      ' most 2048.
      Dim bytBuffer(intBufferLength) As Byte

      Dim fs As System.IO.FileStream = Nothing
      Dim ReqStr As System.IO.Stream = Nothing
      Try
        Dim intLength As Integer
        Dialogo += " Voy a realizar: fs = infoFichero.OpenRead()"
        fs = infoFichero.OpenRead()
        Dialogo += " He realizado: fs = infoFichero.OpenRead()"

        ReqStr = FtpWebRequest1.GetRequestStream
        intLength = fs.Read(bytBuffer, 0, intBufferLength)
        ' Read returns 0 only at end of file, so the loop copies the whole file in chunks of up to
        ' 2048 bytes.
        Do While intLength <> 0
          ReqStr.Write(bytBuffer, 0, intLength)
          intLength = fs.Read(bytBuffer, 0, intBufferLength)
        Loop

        ReqStr.Close()
        fs.Close()
        subirFichero = True

      Catch ex As System.Exception
        MsgBox(ex.Message & vbCr & Dialogo, MsgBoxStyle.Critical, "Error al Actualizar Reportes en el Servidor FTP")
        subirFichero = False
      Finally
        If fs IsNot Nothing Then fs.Close()
        If ReqStr IsNot Nothing Then ReqStr.Close()
      End Try

    Catch ex As System.Exception
      MsgBox(ex.Message & vbCr & Dialogo, MsgBoxStyle.Critical, "Error al Actualizar Reportes en el Servidor FTP")
      subirFichero = False
    End Try
  End Function
  Public Function pub_AutorizaPagoxArea(ByVal Usuario As String, ByVal Area As String) As Boolean
    '/////FUNCION PARA VALIDAR SI EXISTE EL USUARIO EN LA TABLA DE SEGURIDAD " Areas_ParaPago" SI TIENE ASIGNADA LA VALIDACION DE PAGOS POR AREA, 
    On Error GoTo Err_Renamed
    Dim Sql As String
    Dim Rs As SqlClient.SqlDataReader
    Dim Cmd As SqlClient.SqlCommand
    '/ Realizo el barrido del Query para buscar el Usuario
    Dim AutorizaArea As Boolean
    ' If no row matches, the result stays False unless a TODAS row without an EP type turns it on.
    AutorizaArea = False
    Sql = ""
    Sql = Sql + " Select Area, Tipo     "
    Sql = Sql + " From  Areas_ParaPago  "
    Sql = Sql + " Where Usuario = @Usuario"
    Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
    ' A Nothing user becomes an empty string, which only matches rows with a blank Usuario.
    Cmd.Parameters.AddWithValue("@Usuario", If(Usuario, ""))
    Rs = Cmd.ExecuteReader
    If Rs.HasRows Then
      Do While Rs.Read
        ' A non-EP TODAS row grants access but does not stop the scan, so a later row naming the
        ' exact area can still override it.
        If UCase(Trim(Rs("area"))) = "TODAS" Then
          If UCase(Trim(Rs("TIPO"))) <> "EP" Then
            '// Leyó TODAS, ENTONCES, SERÁ PARA TODAS LAS AREAS, EXCEPTO TODAS AQUELLAS QUE TENGAN EL TIPO EP( Excepcion )
            AutorizaArea = True     '------------------------------------
          End If
        End If
        ' Area is compared in upper case but not trimmed. The first row naming the area decides
        ' the result at once: EP denies, any other type allows. Example: rows (TODAS,SE) then
        ' (VENTAS,EP) with Area "ventas" gives True after the first row, then False from the
        ' second.
        If UCase(Area) = UCase(Trim(Rs("area"))) Then
          If UCase(Trim(Rs("TIPO"))) = "EP" Then
            '// VERIFICA LO SIGUIENTE: SI EL AREA TIENE ASIGNADO EL TIPO EP (Praticamente es una exepcion para no dar autorizacion en el área asignada EP,
            '///  esto se presenta cuando se anula la excepcion de TODAS las areas SIN EXCEPCION "SE", , espero y esto funcione  
            AutorizaArea = False    '--------------------------------
            Rs.Close()
            Rs = Nothing
            Return AutorizaArea
          End If
          '// Validación de asignación de Area contra lo leido en la tabla de areas por pagar con su excepción
          AutorizaArea = True     '------------------------------------------
          Rs.Close()
          Rs = Nothing
          Return AutorizaArea
        End If
      Loop
      Rs.Close()
      Rs = Nothing
      Cmd = Nothing
    Else
      Rs.Close()
      Rs = Nothing
      Cmd = Nothing
    End If
    Return AutorizaArea
' This label is reached only after a runtime error, because each normal path returns first, so the
' function returns its default of False.
Err_Renamed:
    If Rs IsNot Nothing AndAlso Not Rs.IsClosed Then Rs.Close()
    MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al validar seguridad de areas por usuario en la tabla 'areas_parapago")
  End Function

  Public Sub pubRellenarCboAfContable(ByVal Combo As System.Windows.Forms.ComboBox, ByVal Id_Empresa As String, ByVal Todas As Boolean)
    '///// Procedimiento  para llenar el combo de Afectaciones contables desde la tabla AfContable 
    On Error GoTo Err_Renamed
    Dim Sql As String
    Dim Rs As SqlClient.SqlDataReader
    Dim Cmd As SqlClient.SqlCommand
    Sql = " Select Distinct (AfContable)    "
    Sql = Sql & " As AfContable1            "
    Sql = Sql & " From AfContable           "
    Sql = Sql & " Where Id_empresa = @Id_Empresa"
    ' The combo is emptied first, so calling this again replaces the list instead of appending to
    ' it. The optional TODAS entry always comes first.
    Combo.Items.Clear()
    If Todas Then
      Combo.Items.Add("TODAS")
    End If
    Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer())
    Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
    Rs = Cmd.ExecuteReader
    If Rs.HasRows Then
      Do While Rs.Read
        ' Values are trimmed before display. Because DISTINCT is applied before trimming, values
        ' that differ only by trailing spaces can appear twice.
        Combo.Items.Add(Trim(Rs("AfContable1")))
      Loop
    End If
    Rs.Close()
    Rs = Nothing
    Cmd = Nothing
    Exit Sub
Err_Renamed:
    ' A failure part way leaves the combo with only the items added so far.
    If Rs IsNot Nothing AndAlso Not Rs.IsClosed Then Rs.Close()
    MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Rellenar Afectaciones Contables ")
  End Sub

  Public Function ExisteAfeContable(ByVal Empresa As String, ByVal AfeContable As String, ByVal Tipo As String) As Integer
    On Error GoTo Err_Renamed
    Dim Sql As String
    Dim Rs As SqlClient.SqlDataReader
    Dim Cmd As SqlClient.SqlCommand
    Dim RegAfeContable As Integer
    Sql = ""
    Sql = Sql & " Select COUNT(*) As Cuenta "
    Sql = Sql & " From AfContable           "
    Sql = Sql & " Where Id_empresa  = @Empresa       "
    Sql = Sql & " And AfContable    = @AfeContable   "
    Sql = Sql & " And Tipo          = @Tipo          "
    Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer())
    Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
    Cmd.Parameters.AddWithValue("@AfeContable", Trim(AfeContable))
    Cmd.Parameters.AddWithValue("@Tipo", Trim(Tipo))
    ' This returns the number of matching rows, so callers test it for a value greater than zero.
    ' Duplicate rows give a count above 1. The scalar result is converted to Integer implicitly.
    RegAfeContable = Cmd.ExecuteScalar()
    Cmd = Nothing
    ExisteAfeContable = RegAfeContable
    Exit Function
Err_Renamed:
    Cmd = Nothing
    ' A database error reports 0, so it cannot be told apart from "not found" except by the
    ' message box.
    ExisteAfeContable = 0
    MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ExisteAfeContable )")
  End Function
  Public Function ExisteAfeContable_Almacen(ByVal Empresa As String, ByVal sDiv As String, ByVal sDep As String, ByVal sFam As String, ByVal sArt As String) As Integer
    On Error GoTo Err_Renamed
    Dim Sql As String
    Dim Rs As SqlClient.SqlDataReader
    Dim Cmd As SqlClient.SqlCommand
    Dim RegAfeContable As Integer
    Sql = ""
    Sql = Sql & " Select COUNT(*) As Cuenta "
    Sql = Sql & " From AfContable_Almacen           "
    Sql = Sql & " Where Id_empresa  = @Empresa       "
    Sql = Sql & " And Division = @Division"
    Sql = Sql & " And Depto = @Depto"
    Sql = Sql & " And Familia = @Familia"
    Sql = Sql & " And Articulo = @Articulo"
    Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer())
    Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
    Cmd.Parameters.AddWithValue("@Division", Trim(sDiv))
    Cmd.Parameters.AddWithValue("@Depto", Trim(sDep))
    Cmd.Parameters.AddWithValue("@Familia", Trim(sFam))
    Cmd.Parameters.AddWithValue("@Articulo", Trim(sArt))
    ' All five trimmed keys must match for a row to be counted.
    RegAfeContable = Cmd.ExecuteScalar()
    Cmd = Nothing
    ExisteAfeContable_Almacen = RegAfeContable
    Exit Function
Err_Renamed:
    Cmd = Nothing
    ' As with ExisteAfeContable, an error returns 0 after the message box is shown.
    ExisteAfeContable_Almacen = 0
    MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ExisteAfeContable_Almacen )")
  End Function
End Module
