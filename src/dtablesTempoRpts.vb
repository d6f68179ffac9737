''' <summary>
''' Holds module-private DataTable fields, each created empty when the module initializes.
''' </summary>
Module dtablesTempoRpts
    Dim dtPedidosAlmacen As New DataTable
    Dim tabledtPedidosSinInv, tabledtPedidosAlmacen, tabledtMovtosTaller, tabledtOCMaquinaria As New DataTable

End Module
