Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.Encoding
Imports dalneZa.Recursos

Partial Module VOficina


    ''' <summary>	
    ''' Centra el control child en el control parent. Debe ser public para poder utilizarla en el metodo	
    ''' objTextBox_KeyPress.	
    ''' </summary>	
    ''' <param name="padre"></param>	
    ''' <param name="hijo"></param>	
    ''' <remarks></remarks>	
    Public Sub centraX(ByVal padre As Control, ByVal hijo As Control)	

        Dim centroPadreX As Integer = 0	
        Dim centroPadreY As Integer = 0	

        ' CInt rounds halves to even, so a padre width of 401 and a hijo width of 100 give 200.5 -
        ' 50 = 150.5, and x becomes 150. A hijo wider than padre gets a negative coordinate.
        centroPadreX = CInt((padre.Width / 2) - (hijo.Width / 2))	
        centroPadreY = CInt((padre.Height / 2) - (hijo.Height / 2))	

        ' Location is measured in the coordinates of hijo's own container, so hijo ends up centred
        ' only when that container is padre or shares padre's origin.
        hijo.Location = New Point(centroPadreX, centroPadreY)	

    End Sub

    Public Function EvaluarAcciones(ByVal nombre As String, cmdNuevo As Button, cmdModificar As Button, cmdConsultar As Button, cmdEliminar As Button)

        ' Rows are read in table order, and the first row whose Forma equals nombre decides. If no
        ' row matches, every button keeps its current Enabled state.
        For Each _row As DataRow In Glb_dtAccesos_Perfil.Rows


            Select Case _row.Item("Forma")

                Case nombre
                    ' A flag enables its button only when it is exactly "1". Any other value
                    ' disables the button.
                    If _row.Item("InsertarDatos") <> "1" Then
                        DesActivaAccion(cmdNuevo)
                    ElseIf _row.Item("InsertarDatos") = "1" Then
                        ActivaAccion(cmdNuevo)
                    End If

                    If _row.Item("ActualizarDatos") <> "1" Then
                        DesActivaAccion(cmdModificar)
                    ElseIf _row.Item("ActualizarDatos") = "1" Then
                        ActivaAccion(cmdModificar)
                    End If

                    If _row.Item("EliminarDatos") <> "1" Then
                        DesActivaAccion(cmdEliminar)
                    ElseIf _row.Item("EliminarDatos") = "1" Then
                        ActivaAccion(cmdEliminar)
                    End If

                    If _row.Item("LeerDatos") <> "1" Then
                        DesActivaAccion(cmdConsultar)
                    ElseIf _row.Item("LeerDatos") = "1" Then
                        ActivaAccion(cmdConsultar)
                    End If


                    ' Leaving after the first match means later rows for the same form are
                    ' ignored.
                    Exit For
                Case Else

            End Select

        Next

    End Function

    Private Function ActivaAccion(ByVal btn As Button)
        ' A Nothing button is skipped, so a caller can pass Nothing for an action its form does
        ' not have.
        If IsNothing(btn) Then

        Else
            btn.Enabled = True
        End If

        Return Nothing
    End Function

    Private Function DesActivaAccion(ByVal btn As Button)
        If IsNothing(btn) Then

        Else
            btn.Enabled = False
        End If

        Return Nothing
    End Function


    Public Function RoundToEven(value As Double, decimals As Integer) As Double
        Dim factor As Double = Math.Pow(10.0, decimals)
        Dim roundedValue As Double = Math.Round(value * factor)
        Dim diff As Double = Math.Abs(roundedValue - value * factor)
        ' remainder is the first digit after the integer part of the scaled value. Together with
        ' diff = 0.5, it confirms an exact tie.
        Dim remainder As Double = Math.Floor(value * factor * 10) Mod 10

        ' For 0.125 with 2 decimals, the scaled value is 12.5, diff is 0.5, remainder is 5 and the
        ' floor 12 is even, so 12 is kept and 0.12 is returned. For 0.375 the floor 37 is odd, so
        ' Math.Round's 38 stays and 0.38 is returned.
        If diff = 0.5 AndAlso Math.Floor(value * factor) Mod 2 = 0 AndAlso remainder = 5 Then
            roundedValue = Math.Floor(value * factor) ' Redondea hacia abajo si el valor anterior es par
        End If

        Return roundedValue / factor
    End Function
    ''' <summary>
    ''' The doubled braces in the format become literal braces. The token is the Base64 of UTF-8
    ''' text shaped like {USUARIO:a;TIPO_SOLICITUD:b;...}, with each value inserted as given.
    ''' </summary>
    Public Function GenerarToken(usuario As String, tipoSolicitud As String, categoria As String, idEmpresa As String, idAutorizacion As String, respuesta As String) As String
        On Error GoTo errores

        Dim contenidoToken As String

        ' Concatena los valores con el formato requerido
        contenidoToken = String.Format("{{USUARIO:{0};TIPO_SOLICITUD:{1};CATEGORY:{2};ID_EMPRESA:{3};ID_AUTORIZACION:{4};RESPUESTA:{5}}}", usuario, tipoSolicitud, categoria, idEmpresa, idAutorizacion, respuesta)

        ' Convierte la cadena en bytes en formato UTF-8
        Dim datosBytes As Byte() = Encoding.UTF8.GetBytes(contenidoToken)

        ' Codifica los bytes en formato base64
        Dim tokenBase64 As String = System.Convert.ToBase64String(datosBytes)

        ' Retorna el token generado
        Return tokenBase64
' Any failure returns an empty string instead of raising an error, so callers must treat "" as a
' failed token.
errores:
        Return String.Empty
    End Function
End Module
