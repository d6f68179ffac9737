' Stand-in for the attendance clock (a device that can't be had here): only the members
' dalneZa calls. The clock's punch log is a text file named by the setting ArchivoChecador
' (one punch a line: enroll number, yyyy-MM-dd HH:mm:ss, in/out mode, separated by tabs or commas).
Imports System.Configuration
Imports System.IO
Imports System.Net

Namespace zkemkeeper
    Public Class CZKEM
        Private conectado As Boolean
        Private habilitado As Boolean = True
        Private ultimoError As Integer
        Private lineas As New List(Of String)
        Private posicion As Integer

        Public Shared ReadOnly Property Archivo As String
            Get
                Dim ruta = ConfigurationManager.AppSettings("ArchivoChecador")
                If String.IsNullOrEmpty(ruta) Then ruta = Path.Combine(Path.GetTempPath(), "checador.txt")
                Return ruta
            End Get
        End Property

        Public Function SetCommPassword(ByVal password As Integer) As Boolean
            Return True
        End Function

        ' The device answers only on this machine.
        Public Function Connect_Net(ByVal ip As String, ByVal port As Integer) As Boolean
            Dim direccion As IPAddress = Nothing
            conectado = IPAddress.TryParse(ip, direccion) AndAlso IPAddress.IsLoopback(direccion)
            If Not conectado Then ultimoError = -1
            Return conectado
        End Function

        Public Function EnableDevice(ByVal machine As Integer, ByVal enabled As Boolean) As Boolean
            habilitado = enabled
            Return conectado
        End Function

        ''' <summary>
        ''' The status argument is ignored here: any status asked for gets the count of non-blank
        ''' lines in the punch file, whereas the device SDK answers each status code with its own
        ''' counter.
        ''' </summary>
        Public Function GetDeviceStatus(ByVal machine As Integer, ByVal status As Integer, ByRef value As Integer) As Boolean
            If Not conectado Then Return False
            value = If(File.Exists(Archivo), File.ReadAllLines(Archivo).Count(Function(l) l.Trim <> ""), 0)
            Return True
        End Function

        Public Function GetLastError(ByRef errorCode As Integer) As Boolean
            errorCode = ultimoError
            Return True
        End Function

        Public Function ReadGeneralLogData(ByVal machine As Integer) As Boolean
            If Not conectado Then Return False
            lineas = If(File.Exists(Archivo), File.ReadAllLines(Archivo).Where(Function(l) l.Trim <> "").ToList, New List(Of String))
            posicion = 0
            If lineas.Count = 0 Then ultimoError = 0
            Return lineas.Count > 0
        End Function

        Public Function SSR_GetGeneralLogData(ByVal machine As Integer, ByRef enrollNumber As String, ByRef verifyMode As Integer, ByRef inOutMode As Integer,
                                              ByRef year As Integer, ByRef month As Integer, ByRef day As Integer, ByRef hour As Integer,
                                              ByRef minute As Integer, ByRef second As Integer, ByRef workCode As Integer) As Boolean
            If posicion >= lineas.Count Then Return False
            Dim campos = lineas(posicion).Split({vbTab, ","}, StringSplitOptions.None)
            posicion += 1
            Dim fecha = DateTime.ParseExact(campos(1).Trim, "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            enrollNumber = campos(0).Trim
            ' Verify mode is fixed at 1 and work code at 0 in this stub, because the punch file
            ' carries neither; a real clock reports them for each punch.
            verifyMode = 1
            inOutMode = CInt(campos(2).Trim)
            year = fecha.Year : month = fecha.Month : day = fecha.Day
            hour = fecha.Hour : minute = fecha.Minute : second = fecha.Second
            workCode = 0
            Return True
        End Function

        Public Function ClearGLog(ByVal machine As Integer) As Boolean
            If Not conectado Then Return False
            File.WriteAllText(Archivo, "")
            Return True
        End Function

        Public Function RefreshData(ByVal machine As Integer) As Boolean
            Return conectado
        End Function
    End Class
End Namespace
