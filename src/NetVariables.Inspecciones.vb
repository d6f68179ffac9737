''' <summary>
''' Values of the inspection screens: the contract that frmSelContrato hands back to
''' FrmInspeccionDiaria.
''' </summary>
Partial Public Module NetVariables
    ' Contract picker (frmSelContrato)
    Public Glb_Contrato As String = ""
End Module
