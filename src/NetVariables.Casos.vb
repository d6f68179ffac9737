''' <summary>
''' Values of the case screens (frmAbcCasos, frmAltaCasos, frmCerrarCasoCRM, frmSelCasoServicio)
''' and of the service-order, maintenance-service and document screens.
''' </summary>
Partial Public Module NetVariables
    ' Mode of frmAbcCasos: 2 modify, 3 view, 4 delete
    Public AccionCasos As Integer
    ' Status of the case open in frmAbcCasos
    Public EstatusCaso As String = ""
    ' Status frmCerrarCasoCRM gave the case, for the grid row to show without a reload
    Public EstatusCasoNew As String = ""
    Public RefrescaEstatusCasoNew As Boolean
    ' True when the last EnviarCorreo reached the mail server
    Public CorreoEnviado As Boolean

    ' Case picker (frmSelCasoServicio)
    Public nCasoServicio As Integer
    Public sAsuntoCasoServicio As String = ""
    Public sFechaCasoServicio As String = ""
    Public sResponsableCasoServicio As String = ""
    Public nMovimientoServicio As String = ""
    Public nId_MecanicoResponsable As Integer
    Public sMecanicoResponsable As String = ""
    Public sPedidoTallerMO As String = ""

    ' True while the pointer is over a Cancelar or Salir button
    Public BtnCancelar As Boolean
    ' Machine of the session, stamped on the rows it writes
    Public Glb_EQUIPO As String = Environment.MachineName
    Public Glb_IP As String = ""
    Public Glb_MAC As String = ""

    ' Contacts picked to receive a document by mail
    Public iContactosSeleccionados As Integer
    Public Glb_ContactosEmail As String()

    ' Mode of the client screens: 0 none, 1 new, 2 modify, 3 view
    Public AccionClientes As Integer
End Module
