''' <summary>
''' Values shared by the routines of VOficina: report paths, electronic-invoice files, the
''' supplier read by TraeDatosProveedor, and the results some of its routines leave behind.
''' </summary>
Partial Public Module NetVariables
    ' Report file of the company (ChecarVersionReporte)
    Public RutaReporteLocal As String = ""
    Public RutaReporteRemoto As String = ""
    Public FechaReporteLocal As String = ""
    Public RUTA_REPORTE_AIMPRIMIR As String = ""

    ' Folders of the XML invoices
    Public RUTA_DESCARGARXML_EMITIDOS As String = ""
    Public RUTA_DESCARGARXML_RECIBIDOS As String = ""
    Public RUTA_ORGANIZARXML_EMITIDOS As String = ""
    Public RUTA_ORGANIZARXML_RECIBIDOS As String = ""

    ' Electronic invoicing of the company (TraeDatosEmpresa)
    Public GlbRUTA_ARCHIVOS_SAT As String = ""
    Public Glb_Ruta_GuardarFactXml As String = ""
    Public Glb_Archivo_cer As String = ""
    Public Glb_Archivo_key As String = ""
    Public Glb_pass_Key As String = ""
    Public Glb_user_PAC As String = ""
    Public Glb_pwd_PAC As String = ""
    Public Glb_CveTipoEmpresa As String = ""
    Public Glb_Estatus_Empresa As String = ""

    ' Accounting
    Public Glb_Iva As Double
    Public Glb_ValidaPeriodo As Boolean
    Public Glb_Diferencia_Acl As Double
    Public glb_iDiaHabil_Mes As Integer
    Public Glb_dtAccesos_Perfil As New DataTable

    ' Account read by DatosCuentaCtb
    Public NomCuenta As String = ""
    Public Afe As String = "NO"
    Public Baja As String = "NO"

    ' Totals of the selected purchase orders (RegSaldoPedidos)
    Public dTotal_OC_Sel As Double
    Public dImpRel_OC_Pagos_Sel As Double

    ' Results of the routines that update several rows
    Public ExisteCuenta As Boolean
    Public ExistePedido As Boolean
    Public ActualizaCowsumTodos As Boolean
    Public ActualizaXmlParametrosTodos As Boolean
    Public InsertaIngredientesTodos As Boolean
    Public ActualizaVistaColumnasTodos As Boolean
    Public ActualizaAlimCostosTodos As Boolean

    ' Supplier (TraeDatosProveedor)
    Public Glb_Proveedor As String = ""
    Public Glb_NombreProveedor As String = ""
    Public Glb_RfcProveedor As String = ""
    Public Glb_DireccionProveedor As String = ""
    Public Glb_EntreCallesProveedor As String = ""
    Public Glb_NoExteriorProveedor As String = ""
    Public Glb_ColoniaProveedor As String = ""
    Public Glb_CiudadProveedor As String = ""
    Public Glb_EstadoProveedor As String = ""
    Public Glb_PaisProveedor As String = ""
    Public Glb_CodigoPostalProveedor As String = ""
    Public Glb_TelefonoProveedor As String = ""
    Public Glb_CelularProveedor As String = ""
    Public Glb_EstatusProveedor As String = ""
    Public Glb_PlazoProveedor As String = "0"
End Module
