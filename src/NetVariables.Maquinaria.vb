''' <summary>
''' Values of the machinery screens: the machine that FrmMaquinaria hands to FrmAntMaquinariaVenta.
''' </summary>
Partial Public Module NetVariables
    ' Machine put up for sale (FrmMaquinaria -> FrmAntMaquinariaVenta)
    Public iId_Maquinaria As Integer
End Module
