''' <summary>
''' Values of the workshop-service screens: the order and order line that FrmServicioTaller hands
''' to FrmPedidoArticulosTaller, the status it refreshes in its grid, and the service that
''' frmSelServicioTaller hands back.
''' </summary>
Partial Public Module NetVariables
    ' Order being worked on (FrmServicioTaller): 0 none, 1 new, 2 open, 5 cancel, 6 process
    Public AccionPedidos As Integer
    ' Mode of FrmPedidoArticulosTaller: 1 add, 2 modify, 3 view, 4 remove
    Public AccionArticulosPedidoSDet As Integer
    Public NumPedido As String = ""
    ' Status an order took, for the grid row to show without a reload
    Public EstatusPedidoNew As String = ""
    Public RefrescaEstatusPedidoNew As Boolean
    ' Movement of the reception loaded in FrmServicioTaller (TraerDatos)
    Public sMovimiento As String = ""

    ' Service picker (frmSelServicioTaller)
    Public sPedidoServicioTaller As String = ""
    Public sInfoServicioTaller As String = ""
End Module
