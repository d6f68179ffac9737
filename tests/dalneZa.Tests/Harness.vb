Imports System.Collections.Concurrent
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading

' The screens share one thread and the dialogs' answers: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's screens for the tests on one thread, as the program does: the main window
''' is started through its own Load, screens open through lF_oFormulario, and modal dialogs and
''' message boxes are answered by a timer that runs inside their modal loop.
''' </summary>
Public Module Harness
    Private hilo As Thread
    Private ReadOnly cola As New BlockingCollection(Of Action)
    Private temporizador As System.Windows.Forms.Timer
    Private rescate As Boolean
    ' Why the screens' thread could not start (no X display), so each test fails at once.
    Private sinPantalla As Exception

    ''' <summary>Texts of the message boxes shown since the last call to EnPantalla.</summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>Answers for the next message boxes (OK or Yes when none is queued).</summary>
    Public ReadOnly Respuestas As New Queue(Of DialogResult)
    ''' <summary>What to do with the next modal forms that are not message boxes (Cancel when none is queued).</summary>
    Public ReadOnly Dialogos As New Queue(Of Action(Of Form))

    ''' <summary>Runs the action on the screens' thread and waits for it.</summary>
    Public Sub EnPantalla(ByVal accion As Action)
        If hilo Is Nothing Then
            Dim arrancado As New ManualResetEventSlim(False)
            hilo = New Thread(Sub() Bucle(arrancado)) With {.IsBackground = True}
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.Start()
            arrancado.Wait()
        End If
        If sinPantalla IsNot Nothing Then Throw New InvalidOperationException("Sin pantalla (DISPLAY=" & Environment.GetEnvironmentVariable("DISPLAY") & "): " & sinPantalla.Message, sinPantalla)
        Dim listo As New ManualResetEventSlim(False)
        Dim fallo As Exception = Nothing
        cola.Add(Sub()
                     Try
                         accion()
                         Application.DoEvents()
                     Catch ex As Exception
                         fallo = ex
                     Finally
                         listo.Set()
                     End Try
                 End Sub)
        If Not listo.Wait(TimeSpan.FromMinutes(1)) Then
            ' Closes whatever is left open, so the next test finds the screens' thread free.
            Dim abiertas = String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & If(f.Modal, " (modal)", "")))
            rescate = True
            listo.Wait(TimeSpan.FromSeconds(20))
            rescate = False
            Throw New TimeoutException("La pantalla no respondió; abiertas: " & abiertas & "; mensajes: " & String.Join(" | ", Mensajes))
        End If
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message, fallo)
    End Sub

    Public Function EnPantalla(Of T)(ByVal funcion As Func(Of T)) As T
        Dim resultado As T
        EnPantalla(Sub() resultado = funcion())
        Return resultado
    End Function

    Private Sub Bucle(ByVal arrancado As ManualResetEventSlim)
        Try
            temporizador = New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler temporizador.Tick, AddressOf ContestaDialogos
            temporizador.Start()
        Catch ex As Exception
            sinPantalla = ex
            Return
        Finally
            arrancado.Set()
        End Try
        For Each accion In cola.GetConsumingEnumerable()
            accion()
        Next
    End Sub

    Private Sub ContestaDialogos(ByVal sender As Object, ByVal e As EventArgs)
        ' The topmost modal form first: a dialog's own message box opens above it.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If atendidos.Contains(f) AndAlso Not rescate Then Continue For
            If rescate Then
                f.DialogResult = DialogResult.Cancel
            ElseIf f.GetType.Name = "MessageBoxForm" Then
                Dim campo = f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                Dim respuesta = If(Respuestas.Count > 0, Respuestas.Dequeue, DialogResult.None)
                If respuesta = DialogResult.None Then
                    Dim botones = f.GetType.GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic)
                    Dim tipo = If(botones Is Nothing, MessageBoxButtons.OK, CType(botones.GetValue(f), MessageBoxButtons))
                    respuesta = If(tipo = MessageBoxButtons.YesNo OrElse tipo = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                End If
                f.DialogResult = respuesta
            ElseIf Dialogos.Count > 0 Then
                ' Run after this tick: under Mono the timer doesn't tick again inside its own
                ' handler, so a message box the answer raises would never be answered.
                Dim respuesta = Dialogos.Dequeue()
                Atender(f)
                f.BeginInvoke(New Action(Sub() respuesta(f)))
            Else
                f.DialogResult = DialogResult.Cancel
            End If
            Exit For
        Next
    End Sub

    ' A dialog handed to a test's answer is left to it until it hides.
    Private ReadOnly atendidos As New HashSet(Of Form)

    Private Sub Atender(ByVal f As Form)
        If atendidos.Add(f) Then AddHandler f.VisibleChanged, Sub() If Not f.Visible Then atendidos.Remove(f)
    End Sub

    ''' <summary>Starts the program's main window once, through its own Load.</summary>
    Public Function Principal() As dalneZa.MdiPrincipal
        Dim mdi = dalneZa.My.MyProject.Forms.MdiPrincipal
        If Not mdi.Visible Then mdi.Show()
        Return mdi
    End Function

    ''' <summary>Opens a screen from the main window's menu, as the program does, and returns it.</summary>
    Public Function Abrir(Of T As Form)(ByVal nombre As String) As T
        Principal()
        ' Each test opens the screen anew.
        For Each abierta In Application.OpenForms.OfType(Of T).ToList
            abierta.Close()
        Next
        dalneZa.VOficina.lF_oFormulario(nombre)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    ''' <summary>Reads the database on a connection of the test's own.</summary>
    Public Function Consulta(ByVal sql As String, ParamArray parametros() As Object) As DataTable
        Using cnn As New SqlConnection(ConfigurationManager.ConnectionStrings("dalneZa").ConnectionString)
            cnn.Open()
            Dim cmd As New SqlCommand(sql, cnn)
            For i = 0 To parametros.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader)
            Return dt
        End Using
    End Function

    ''' <summary>The first value a query returns, Nothing when it returns no row.</summary>
    Public Function Valor(ByVal sql As String, ParamArray parametros() As Object) As Object
        Dim dt = Consulta(sql, parametros)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>Writes rows a test needs that no screen of the program enters.</summary>
    Public Sub Ejecuta(ByVal sql As String, ParamArray parametros() As Object)
        Using cnn As New SqlConnection(ConfigurationManager.ConnectionStrings("dalneZa").ConnectionString)
            cnn.Open()
            Dim cmd As New SqlCommand(sql, cnn)
            For i = 0 To parametros.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A key no other test has used, for rows a test makes.</summary>
    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & DateTime.Now.ToString("HHmmssfff")
    End Function
End Module
