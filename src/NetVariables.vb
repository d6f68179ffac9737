''' <summary>
''' Values shared by the screens: the user and company of the session, the report paths and
''' what the selector dialogs hand back. Each screen's own values stand in NetVariables.*.vb.
''' </summary>
Partial Public Module NetVariables
    Public Glb_Usuario As String = ""
    Public Glb_Id_Usuario As String = ""
    Public Glb_NombreUsuario As String = ""
    Public Glb_GrupoUsuario As String = ""
    Public Glb_MailUsuario As String = ""
    Public Glb_Id_Empresa As String = ""
    Public GlbRutaAccesoReportes As String = ""
    Public Glb_Modulo As String = ""
    Public NombreReporteCrystal As String = ""
    Public NombreReporte As String = ""
    Public Supervisor As String = "NO"
    Public RecAfe As Integer

    ' Company of the session (DatosEmpresa)
    Public GLb_NombreEmpresa As String = ""
    Public Glb_Rfc_Empresa As String = ""
    Public Glb_DomicilioEmpresa As String = ""
    Public Glb_CiudadEdoPaisEmpresa As String = ""
    Public Glb_TelefonoEmpresa As String = ""
    Public Glb_TipoConexion As String = "LOCAL"

    ' Branch types that the branch combos list
    Public Glb_TipoSucursales_Maquinaria As String = "MAQUINARIA"
    Public Glb_TipoSucursales_Taller As String = "TALLER"
    Public Glb_TipoSucursales_Clientes As String = "CLIENTES"

    ' Client picker (frmSelCliente)
    Public Glb_IdCliente As String = ""
    Public Glb_NombreCliente As String = ""
    Public Glb_EstatusCliente As String = ""

    ' Employee picker (frmSelEmpleado)
    Public iId_EmpleadoSel As Integer
    Public sNombreEmpleadoSel As String = ""
    Public sClave_EmpleadoSel As String = ""

    ' Article picker (FrmSelArtTaldedex) and contact picker (FrmSelContactos)
    Public Glb_Articulo As String = ""
    Public Glb_NombreArticulo As String = ""
    Public Glb_Id_Contacto As Integer

    ' Machine pickers (frmSelMaquinaria, frmSelMaquinariaRenta)
    Public iId_MaquinariaSel As Integer
    Public sMarca As String = ""
    Public sModelo As String = ""
    Public sSerieMaquinaria As String = ""
    Public sSerieMotorMaquinaria As String = ""
    Public sSerieTransmisionMaquinaria As String = ""
    Public sTipoMaquinaria As String = ""
    Public iEnServicio As Integer
    Public selImagen As Object

    ' Checklist-folio picker (frmSelFolioInspeccionMaq)
    Public sSerieCheckList As String = ""
    Public iFolioCheckList As Integer
    Public sResponsableCheckList As String = ""
    Public dFechaCheckList As Date
    Public sDeDir As String = ""
    Public sDeCiudad As String = ""
    Public sDeEdo As String = ""
    Public sDePais As String = ""
    Public sADir As String = ""
    Public sACiudad As String = ""
    Public sAEdo As String = ""
    Public sAPais As String = ""
    Public sHorasMaq As String = ""
    Public sChofer As String = ""
    Public sPlacas As String = ""
    Public sTipoTransprte As String = ""
    Public sTransporte As String = ""

    ' Position of the grid row a dialog works on
    Public Fila As Integer
    Public Columna As Integer
End Module
