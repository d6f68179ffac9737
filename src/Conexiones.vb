Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Shared routines of the program: the one connection to the database and the helpers that
''' several screens call. Each screen's own helpers stand in the files Conexiones.*.vb.
''' </summary>
Partial Public Module Conexiones
    Private cnnServer As SqlConnection

    ''' <summary>
    ''' The program's one open connection: the same instance on every call, opened anew when a
    ''' caller has closed or disposed it. MultipleActiveResultSets lets readers stay open.
    ''' </summary>
    Public ReadOnly Property Glb_cnnServer() As SqlConnection
        Get
            If cnnServer Is Nothing OrElse cnnServer.State <> ConnectionState.Open Then
                Dim cadena As New SqlConnectionStringBuilder(ConfigurationManager.ConnectionStrings("dalneZa").ConnectionString)
                cadena.MultipleActiveResultSets = True
                cnnServer = New SqlConnection(cadena.ConnectionString)
                cnnServer.Open()
            End If
            Return cnnServer
        End Get
    End Property
End Module
