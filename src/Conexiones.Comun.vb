Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Helpers that many screens call: names of clients, employees, articles and contacts, the
''' combos of catalogs, images to and from the database, dates as SQL text and permissions.
''' </summary>
Partial Public Module Conexiones

#Region "Nombres"

    ''' <summary>
    ''' Name of the client, "" when there is none. Also leaves its status in Glb_EstatusCliente.
    ''' </summary>
    Public Function TraeCliente(ByVal Id_Cliente As String) As String
        On Error GoTo Err_TraeCliente
        TraeCliente = ""
        Dim Cmd As New SqlCommand("Select Nombre, Coalesce(Estatus,'') As Estatus From Clientes Where Id_Cliente = @Id_Cliente", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(Id_Cliente))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            TraeCliente = Trim(Dr("Nombre") & "")
            Glb_EstatusCliente = Trim(Dr("Estatus") & "")
        End If
        Dr.Close()
        Exit Function
Err_TraeCliente:
        TraeCliente = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraeCliente )")
    End Function

    ''' <summary>
    ''' Name of the employee, "" when there is none.
    ''' </summary>
    Public Function TraeEmpleado(ByVal Id_Empleado As Object) As String
        On Error GoTo Err_TraeEmpleado
        TraeEmpleado = ""
        Dim Cmd As New SqlCommand("Select Nombre From Nom_Empleados Where Id_Empleado = @Id_Empleado", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empleado", Val(Trim(Id_Empleado & "")))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            TraeEmpleado = Trim(Dr("Nombre") & "")
        End If
        Dr.Close()
        Exit Function
Err_TraeEmpleado:
        TraeEmpleado = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraeEmpleado )")
    End Function

    ''' <summary>
    ''' Name of the article in the catalogue (alm.Articulos), "" when there is none. The callers
    ''' pass "" as Sucursal: the name is the same in every branch.
    ''' </summary>
    Public Function TraeArticulo(ByVal Articulo As String, ByVal Sucursal As String) As String
        On Error GoTo Err_TraeArticulo
        TraeArticulo = ""
        Dim Cmd As New SqlCommand("Select Nombre From alm.Articulos Where Articulo = @Articulo", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            TraeArticulo = Trim(Dr("Nombre") & "")
        End If
        Dr.Close()
        Exit Function
Err_TraeArticulo:
        TraeArticulo = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraeArticulo )")
    End Function

    ''' <summary>
    ''' Name of the contact, "" when there is none.
    ''' </summary>
    Public Function TraeContacto(ByVal Id_Contacto As Object) As String
        On Error GoTo Err_TraeContacto
        TraeContacto = ""
        Dim Cmd As New SqlCommand("Select Nombre From Contactos Where Id_Contacto = @Id_Contacto", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Contacto", Val(Trim(Id_Contacto & "")))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            TraeContacto = Trim(Dr("Nombre") & "")
        End If
        Dr.Close()
        Exit Function
Err_TraeContacto:
        TraeContacto = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraeContacto )")
    End Function

#End Region

#Region "Combos"

    ''' <summary>
    ''' Binds the combo to the rows of the query: ValueMember the first column, DisplayMember the
    ''' second. With Todos a first row (TextoTodos, 0) is put before them.
    ''' </summary>
    Private Sub LlenaCombo(ByVal Combo As ComboBox, ByVal Cmd As SqlCommand, ByVal Todos As Boolean, ByVal TextoTodos As String)
        Dim dt As New DataTable
        Dim Da As New SqlDataAdapter(Cmd)
        Da.Fill(dt)
        If Todos Then
            Dim Renglon As DataRow = dt.NewRow
            If dt.Columns(0).DataType Is GetType(String) Then
                Renglon(0) = "0"
            Else
                Renglon(0) = 0
            End If
            Renglon(1) = TextoTodos
            dt.Rows.InsertAt(Renglon, 0)
        End If
        Combo.DataSource = Nothing
        Combo.Items.Clear()
        Combo.ValueMember = dt.Columns(0).ColumnName
        Combo.DisplayMember = dt.Columns(1).ColumnName
        Combo.DataSource = dt
    End Sub

    ''' <summary>
    ''' Value of a combo's SelectedValue as a number: 0 when there is none (or while the combo is
    ''' still being bound and hands back its row).
    ''' </summary>
    Private Function ValorCombo(ByVal Valor As Object) As Integer
        If Valor Is Nothing OrElse IsDBNull(Valor) OrElse TypeOf Valor Is DataRowView Then Return 0
        Return CInt(Val(Valor.ToString))
    End Function

    Public Sub CargaMarcasMaquinaria(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        On Error GoTo Err_CargaMarcas
        Dim Cmd As New SqlCommand("Select Id_Marca, Marca From Marcas Order By Marca", Glb_cnnServer)
        LlenaCombo(Combo, Cmd, Todos, "TODAS")
        Exit Sub
Err_CargaMarcas:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaMarcasMaquinaria )")
    End Sub

    Public Sub CargaTiposMaquinaria(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        On Error GoTo Err_CargaTipos
        Dim Cmd As New SqlCommand("Select Id_TipoMaquinaria, TipoMaquinaria From TipoMaquinaria Order By TipoMaquinaria", Glb_cnnServer)
        LlenaCombo(Combo, Cmd, Todos, "TODOS")
        Exit Sub
Err_CargaTipos:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaTiposMaquinaria )")
    End Sub

    ''' <summary>
    ''' Models of the machinery type and brand given; a type or brand of 0 (TODOS) does not
    ''' filter.
    ''' </summary>
    Public Sub CargaModelosMaquinaria(ByVal Combo As ComboBox, ByVal Id_TipoMaquinaria As Object, ByVal Id_Marca As Object, ByVal Todos As Boolean)
        On Error GoTo Err_CargaModelos
        Dim Sql As String = "Select Id_Modelo, Modelo From ModeloMaquinaria Where Estatus = '1'"
        If ValorCombo(Id_TipoMaquinaria) <> 0 Then
            Sql = Sql & " And Id_TipoMaquinaria = @Id_TipoMaquinaria"
        End If
        If ValorCombo(Id_Marca) <> 0 Then
            Sql = Sql & " And Id_Marca = @Id_Marca"
        End If
        Sql = Sql & " Order By Modelo"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_TipoMaquinaria", ValorCombo(Id_TipoMaquinaria))
        Cmd.Parameters.AddWithValue("@Id_Marca", ValorCombo(Id_Marca))
        LlenaCombo(Combo, Cmd, Todos, "TODOS")
        Exit Sub
Err_CargaModelos:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaModelosMaquinaria )")
    End Sub

    ''' <summary>
    ''' Active employees; Sucursal and Puesto (Nom_Puestos.Descripcion), when given, filter them.
    ''' </summary>
    Public Sub CargaEmpleados(ByVal Combo As ComboBox, ByVal Todos As Boolean, ByVal Sucursal As String, ByVal Puesto As String)
        On Error GoTo Err_CargaEmpleados
        Dim Sql As String = "Select E.Id_Empleado, E.Nombre From Nom_Empleados E Where E.Estatus = 'ACTIVO'"
        If Trim(Sucursal) <> "" Then
            Sql = Sql & " And E.Id_Sucursal = @Sucursal"
        End If
        If Trim(Puesto) <> "" Then
            Sql = Sql & " And E.Id_Puesto In (Select P.Id_Puesto From Nom_Puestos P Where P.Descripcion Like @Puesto)"
        End If
        Sql = Sql & " Order By E.Nombre"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        Cmd.Parameters.AddWithValue("@Puesto", Trim(Puesto) & "%")
        LlenaCombo(Combo, Cmd, Todos, "TODOS")
        Exit Sub
Err_CargaEmpleados:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaEmpleados )")
    End Sub

    ''' <summary>
    ''' Active users by name; Valor names the column of Gob_Usuarios that is the value ("id").
    ''' </summary>
    Public Sub CargaUsuarios(ByVal Combo As ComboBox, ByVal Todos As Boolean, ByVal Valor As String)
        On Error GoTo Err_CargaUsuarios
        Dim Columna As String = "Id"
        If LCase(Trim(Valor)) = "usuario" Then Columna = "Usuario"
        Dim Cmd As New SqlCommand("Select " & Columna & " As Valor, Nombre From Gob_Usuarios Where Estatus = 'ACTIVO' Order By Nombre", Glb_cnnServer)
        LlenaCombo(Combo, Cmd, Todos, "TODOS")
        Exit Sub
Err_CargaUsuarios:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaUsuarios )")
    End Sub

    ''' <summary>
    ''' Active users by name, of value Gob_Usuarios.Id.
    ''' </summary>
    Public Sub pubRellenarCboUsuarios(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        CargaUsuarios(Combo, Todos, "id")
    End Sub

    ''' <summary>
    ''' Branches of the session's company whose type is TipoSucursales: value Gob_Sucursales.Id,
    ''' text its Id_Sucursal.
    ''' </summary>
    Public Sub pubRellenarCboSucursales(ByVal Combo As ComboBox, ByVal Todas As Boolean, ByVal TipoSucursales As String)
        On Error GoTo Err_Sucursales
        Dim Sql As String = ""
        Sql = Sql & " Select S.Id, S.Id_Sucursal From Gob_Sucursales S"
        Sql = Sql & " Inner Join Gob_Rel_DirEmpSuc R On R.Id_Sucursal = S.Id_Sucursal"
        Sql = Sql & " Where R.Id_Empresa = @Id_Empresa And S.Tipo = @Tipo"
        Sql = Sql & " Order By S.Id_Sucursal"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Glb_Id_Empresa))
        Cmd.Parameters.AddWithValue("@Tipo", Trim(TipoSucursales))
        LlenaCombo(Combo, Cmd, Todas, "TODAS")
        Exit Sub
Err_Sucursales:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pubRellenarCboSucursales )")
    End Sub

    ''' <summary>
    ''' Branches of the company as text items (Id_Sucursal). Opciones holds {grupo, todas, opcion}:
    ''' with todas the first item is "TODAS".
    ''' </summary>
    Public Sub pubRellenarCboSucursales(ByVal Combo As ComboBox, ByVal Id_Empresa As String, ByVal Opciones As Object())
        On Error GoTo Err_Sucursales
        Dim Todas As Boolean = False
        If Opciones.Length > 1 Then Todas = CBool(Opciones(1))
        Dim Cmd As New SqlCommand("Select Id_Sucursal From Gob_Rel_DirEmpSuc Where Id_Empresa = @Id_Empresa Order By Id_Sucursal", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Combo.DataSource = Nothing
        Combo.Items.Clear()
        If Todas Then Combo.Items.Add("TODAS")
        Do While Dr.Read
            Combo.Items.Add(Trim(Dr("Id_Sucursal") & ""))
        Loop
        Dr.Close()
        Exit Sub
Err_Sucursales:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pubRellenarCboSucursales )")
    End Sub

    ''' <summary>
    ''' Fills the combo from any table: value the column Valor, text the column Texto. With Todos
    ''' a first row "TODOS" of value 0; with Ordenar the rows are sorted by Texto.
    ''' </summary>
    Public Sub pubRellenarCbos(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Valor As String, ByVal Texto As String, ByVal Todos As Boolean, ByVal Ordenar As Boolean)
        On Error GoTo Err_Cbos
        Dim Sql As String = "Select " & Valor & ", " & Texto & " From " & Tabla
        If Ordenar Then Sql = Sql & " Order By " & Texto
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        LlenaCombo(Combo, Cmd, Todos, "TODOS")
        Exit Sub
Err_Cbos:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pubRellenarCbos )")
    End Sub

    ''' <summary>
    ''' Active companies: value Gob_Empresas.Id, text its Id_Empresa.
    ''' </summary>
    Public Sub CargaEmpresas(ByVal Combo As ComboBox, ByVal Todas As Boolean)
        On Error GoTo Err_CargaEmpresas
        Dim Cmd As New SqlCommand("Select Id, Id_Empresa From Gob_Empresas Where Estatus = 'ACTIVO' Order By Id_Empresa", Glb_cnnServer)
        LlenaCombo(Combo, Cmd, Todas, "TODAS")
        Exit Sub
Err_CargaEmpresas:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaEmpresas )")
    End Sub

#End Region

#Region "Empresa y Sucursal"

    ''' <summary>
    ''' Key (Clave) of the company, "" when there is none.
    ''' </summary>
    Public Function PubTraerClaveEmpresa(ByVal Id_Empresa As String) As String
        On Error GoTo Err_ClaveEmpresa
        PubTraerClaveEmpresa = ""
        Dim Cmd As New SqlCommand("Select Clave From Gob_Empresas Where Id_Empresa = @Id_Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            PubTraerClaveEmpresa = Trim(Dr("Clave") & "")
        End If
        Dr.Close()
        Exit Function
Err_ClaveEmpresa:
        PubTraerClaveEmpresa = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( PubTraerClaveEmpresa )")
    End Function

    ''' <summary>
    ''' Key (Clave) of the branch in the session's company, "" when the branch is not in it.
    ''' </summary>
    Public Function pubTraerClaveSucursal(ByVal Id_Sucursal As String) As String
        On Error GoTo Err_ClaveSucursal
        pubTraerClaveSucursal = ""
        Dim Cmd As New SqlCommand("Select Clave From Gob_Rel_DirEmpSuc Where Id_Empresa = @Id_Empresa And Id_Sucursal = @Id_Sucursal", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Glb_Id_Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            pubTraerClaveSucursal = Trim(Dr("Clave") & "")
        End If
        Dr.Close()
        Exit Function
Err_ClaveSucursal:
        pubTraerClaveSucursal = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pubTraerClaveSucursal )")
    End Function

    ''' <summary>
    ''' Puts the company's name, RFC, address, city and phone in the Glb_ company fields.
    ''' </summary>
    Public Function DatosEmpresa(ByVal Id_Empresa As String) As Boolean
        On Error GoTo Err_DatosEmpresa
        DatosEmpresa = False
        Dim Sql As String = ""
        Sql = Sql & " Select Coalesce(Nombre,'') As Nombre, Coalesce(Rfc,'') As Rfc, Coalesce(Direccion,'') As Direccion,"
        Sql = Sql & " Coalesce(Ciudad,'') As Ciudad, Coalesce(Estado,'') As Estado, Coalesce(Pais,'') As Pais,"
        Sql = Sql & " Coalesce(Telefono,'') As Telefono"
        Sql = Sql & " From Gob_Empresas Where Id_Empresa = @Id_Empresa"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            GLb_NombreEmpresa = Trim(Dr("Nombre"))
            Glb_Rfc_Empresa = Trim(Dr("Rfc"))
            Glb_DomicilioEmpresa = Trim(Dr("Direccion"))
            Glb_CiudadEdoPaisEmpresa = Trim(Dr("Ciudad")) & ", " & Trim(Dr("Estado")) & ", " & Trim(Dr("Pais"))
            Glb_TelefonoEmpresa = Trim(Dr("Telefono"))
            DatosEmpresa = True
        End If
        Dr.Close()
        Exit Function
Err_DatosEmpresa:
        DatosEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DatosEmpresa )")
    End Function

#End Region

#Region "Permisos"

    ''' <summary>
    ''' True when the user (Gob_Usuarios.Usuario) holds the permission in Gob_PermisosUsuario.
    ''' </summary>
    Public Function ChecaPermisoDeUsuario(ByVal Usuario As String, ByVal Permiso As String) As Boolean
        On Error GoTo Err_ChecaPermiso
        ChecaPermisoDeUsuario = False
        Dim Cmd As New SqlCommand("Select Count(*) From Gob_PermisosUsuario Where Usuario = @Usuario And Permiso = @Permiso", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", Trim(Usuario))
        Cmd.Parameters.AddWithValue("@Permiso", Trim(Permiso))
        ChecaPermisoDeUsuario = CInt(Cmd.ExecuteScalar()) > 0
        Exit Function
Err_ChecaPermiso:
        ChecaPermisoDeUsuario = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ChecaPermisoDeUsuario )")
    End Function

#End Region

#Region "Imagenes, fechas y teclas"

    ''' <summary>
    ''' The image as PNG bytes; Nothing for no image.
    ''' </summary>
    Public Function ImageToByteArray(ByVal Imagen As Image) As Byte()
        If Imagen Is Nothing Then Return Nothing
        Dim ms As New MemoryStream
        Imagen.Save(ms, ImageFormat.Png)
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' The image held in the bytes; Nothing for no bytes (Nothing, DBNull or an empty array).
    ''' </summary>
    Public Function ByteArrayToImage(ByVal Bytes As Object) As Image
        If Bytes Is Nothing OrElse IsDBNull(Bytes) Then Return Nothing
        Dim Arreglo As Byte() = CType(Bytes, Byte())
        If Arreglo.Length = 0 Then Return Nothing
        Return Image.FromStream(New MemoryStream(Arreglo))
    End Function

    ''' <summary>
    ''' The date as SQL text yyyy/MM/dd HH:mm:ss. Modo 1 gives the start of its day, 2 its end, any
    ''' other the date and time as they are.
    ''' </summary>
    Public Function Pub_FechayHora_Str(ByVal Fecha As Object, ByVal Modo As Integer) As String
        Dim dFecha As Date = CDate(Fecha)
        Select Case Modo
            Case 1
                Return Format(dFecha, "yyyy/MM/dd") & " 00:00:00"
            Case 2
                Return Format(dFecha, "yyyy/MM/dd") & " 23:59:59"
            Case Else
                Return Format(dFecha, "yyyy/MM/dd HH:mm:ss")
        End Select
    End Function

    ''' <summary>
    ''' Shows the form modally (Centrar puts it in the middle of the screen).
    ''' </summary>
    Public Sub frm_Modal(ByVal Forma As Form, ByVal Centrar As Boolean)
        If Centrar Then Forma.StartPosition = FormStartPosition.CenterScreen
        Forma.ShowDialog()
    End Sub

    ''' <summary>
    ''' Key filter: lets digits and control keys through.
    ''' </summary>
    Public Sub Solo_Numeros(ByVal e As KeyPressEventArgs)
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

#End Region

End Module
