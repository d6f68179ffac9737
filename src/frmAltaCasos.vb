''' <summary>
''' Registers a new customer-service case and can email its details to the assigned user. On load
''' the form resets its fields and fills the branch and user combos. The client comes either from
''' typing an id, which looks up the name when focus leaves the box, or from the search dialog,
''' which returns the id through Glb_IdCliente. Accept validates the input, saves through
''' InsertaCaso, optionally sends the email and then closes. The email is built from the live
''' control values, so it must be sent before Reset clears them.
''' </summary>
Public Class frmAltaCasos

#Region "Funciones Auxiliares De Envio de Correo Electronico"
    ''' <summary>
    ''' Builds an HTML table from the current control text and the logged-in user's name, so it
    ''' reflects whatever the form shows at call time.
    ''' </summary>
    Private Function ArmaCorreoHtml() As String
        Dim RegistroTmp = ""
        RegistroTmp = RegistroTmp & ""
        RegistroTmp = RegistroTmp & ""
        RegistroTmp = RegistroTmp & "<table align='center' width='100%' border='1'>"
        RegistroTmp = RegistroTmp & "<tr><td colspan='4' align='center' width='100%' bgcolor='#40FF00'>Detalles del Nuevo Caso</td></tr>"
        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Fecha de Creacion :</td>"
        ' The timestamp is the moment the mail is built, not the value chosen in DpFechaCreacion.
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Format(Date.Now, "dd/MM/yyyy HH:mm:ss") & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Codigo Cliente :</td>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Trim(TxtIdCliente.Text) & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Nombre Del Cliente :</td>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Trim(TxtNomCliente.Text) & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Asunto del Nuevo Caso a Dar Seguimiento :</td>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Trim(TxtDescripcion.Text) & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Tipo de Caso :</td>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Trim(CmbTipoCaso.Text) & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Prioridad :</td>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Trim(CmbPrioridad.Text) & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>Caso Creado Por :</td>"
        RegistroTmp = RegistroTmp & "<td colspan='2'>" & Trim(Glb_NombreUsuario) & "</td>"
        RegistroTmp = RegistroTmp & "</tr>"

        RegistroTmp = RegistroTmp & "<tr><td colspan='4' align='center' width='100%'></td></tr>"
        RegistroTmp = RegistroTmp & "<tr><td colspan='4' align='center' width='100%' bgcolor='#40FF00'>Caso Asignado A : " & Trim(CmbUsuarioAsignado.Text) & "</td></tr>"

        RegistroTmp = RegistroTmp & "</table><hr>"

        ' Only carriage returns are replaced, so a description "a" CR LF "b" becomes "a<br>" LF
        ' "b". Tabs also become line breaks.
        RegistroTmp = Replace(RegistroTmp, vbCr & "", "<br>")
        RegistroTmp = Replace(RegistroTmp, vbTab & "", "<br>")
        Return RegistroTmp
    End Function
    ''' <summary>
    ''' Returns True only when Conexiones.EnviarCorreo succeeds and the CorreoEnviado flag is also
    ''' True. Every other path, including the error handler, leaves the default False.
    ''' </summary>
    Private Function EnviarCorreoAltaCaso() As Boolean
        On Error GoTo errHandler

        Dim MyMsg As String
        Dim MyAsunto As String

        MyMsg = MensajeCRM(Me.ArmaCorreoHtml(), "Alta De Nuevo Caso de Seguimiento de Servicio al Cliente Midaza")
        ' Mid$ from position 1 with length 70 caps the subject at 70 characters before trimming.
        MyAsunto = Trim(Mid$("Alta De Nuevo Caso de Seguimiento de Servicio al Cliente de Midaza", 1, 70))
        EnviarCorreoAltaCaso = False
        Dim miMail As New Conexiones.Mensaje

        miMail.eAsunto = MyAsunto
        miMail.eCuerpo = MyMsg
        miMail.eReelevancia = Conexiones.Prioridad.Normal
        ' The sender address is looked up by the logged-in user's name, and the recipient by the
        ' assigned user's display text rather than the combo's selected value.
        miMail.eDE = Conexiones.DameCorreo(Trim(Glb_NombreUsuario))
        miMail.ePara = Conexiones.DameCorreo(Trim(CmbUsuarioAsignado.Text))
        Me.Cursor = Cursors.WaitCursor
        If Conexiones.EnviarCorreo(miMail) Then
            If CorreoEnviado = True Then
                EnviarCorreoAltaCaso = True
                MsgBox("El Mail Con la Informacion del Nuevo Caso Asignado Se Envio Correctamente a : " & Me.CmbUsuarioAsignado.Text, 64, "Correo Enviado")
            End If
        End If
        Me.Cursor = Cursors.Default
        Exit Function
errHandler:
        MsgBox("Ocurrio el Siguiente Error : " & Err.Description, MsgBoxStyle.Critical, "Error Al Enviar Mail")

    End Function
#End Region

    ''' <summary>
    ''' The checks run in order, and the first failure shows a message and exits without saving.
    ''' </summary>
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' A creation date earlier than today is rejected, while today or any later date passes.
        If Me.DpFechaCreacion.Value < Date.Today Then
            MsgBox("No Puedes Registrar Un Nuevo Caso Con una Fecha Menor a la Fecha Actual, Verifica Fechas", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fecha de Caso Incorrecto")
            Exit Sub
        End If
        If Trim(Me.TxtIdCliente.Text) = "" Then
            MsgBox("El Id Del Cliente es Obligatirio Para Registrar El Caso, Verifica Informacion", MsgBoxStyle.Information, "Cliente Incorrecto")
            Exit Sub
        End If
        ' A count of zero or less from ExisteCliente means the id was not found.
        If ExisteCliente(Trim(Me.TxtIdCliente.Text), "", "") <= 0 Then
            MsgBox("El Cliente Indicado no se Localizao en la Base de Datos, Verifica Informacion", MsgBoxStyle.Information, "Clientes No Existente")
            Exit Sub
        End If

        ' A selected value of 0 counts as no responsible user, and an empty list also blocks
        ' saving.
        If Me.CmbUsuarioAsignado.SelectedValue = 0 Or Me.CmbUsuarioAsignado.Items.Count <= 0 Then
            MsgBox("Debes especificar el usuario  Responsable para dar segumiento al Caso ", MsgBoxStyle.Information, "Verifica la Informacion")
            Exit Sub
        End If

        If Trim(Me.TxtDescripcion.Text) = "" Then
            MsgBox("El Asunto Para El Caso es Obligatorio, Verifica Informacion", MsgBoxStyle.Information, "Asunto de Caso Incorrecto")
            Exit Sub
        End If

        ' The due date is always sent. This flag alone records whether it applies.
        Dim Vence As String

        If Me.ChkVence.Checked = True Then
            Vence = "SI"
        Else
            Vence = "NO"

        End If

        ' Dates go out as yyyy/MM/dd. The assigned user is sent as the combo's selected value,
        ' while the email uses its text. Nothing happens on a False result.
        If InsertaCaso(Format(Me.DpFechaCreacion.Value, "yyyy/MM/dd"), Trim(Glb_Id_Empresa), Trim(CboSucursal.Text), Trim(Me.TxtIdCliente.Text), Trim("0"), Trim(Me.CmbTipoCaso.Text), Trim(Me.CmbEstatus.Text), 0, Trim(Me.CmbOrigen.Text), Trim(Me.CmbPrioridad.Text), Trim(Vence), Format(Me.DpFechaVence.Value, "yyyy/MM/dd"), Trim(Me.TxtDescripcion.Text), Trim(Me.CmbUsuarioAsignado.SelectedValue), 0, Format(Date.Now, "yyyy/MM/dd HH:mm:ss"), Glb_Usuario) = True Then
            MsgBox("El Caso se Registro Correctamente", MsgBoxStyle.Information, "Caso Registrado")
            If Me.ChkEnviarCorreo.Checked = True Then
                Call Me.EnviarCorreoAltaCaso()
            End If
            ' Reset runs only after the optional email, because the email reads the same controls.
            Me.Reset()
            Me.Close()
            MyBase.Dispose()
        End If


    End Sub

    Private Sub Reset()
        Me.TxtDescripcion.Text = ""
        Me.TxtMovimiento.Text = ""
        ' Date.Today carries a midnight time, so this shows something like "05/03/2024 00:00:00".
        Me.TxtFum.Text = Format(Date.Today, "dd/MM/yyyy HH:mm:ss")
        Me.TxtUsuario.Text = Trim(Glb_Usuario)
        Me.TxtDescripcion.Text = ""
        ' The formatted string is converted back to a date on assignment, which sets the picker to
        ' today.
        Me.DpFechaCreacion.Value = Format(Date.Today, "dd/MM/yyyy")
        Me.TxtIdCliente.Text = ""
        Me.TxtNomCliente.Text = ""
        Me.CmbTipoCaso.Text = "INFORMACION"
        Me.CmbEstatus.Text = "ACTIVO"
        Me.CmbOrigen.Text = "TELEFONO"
        Me.CmbPrioridad.Text = "NORMAL"
    End Sub

    ''' <summary>
    ''' Any non-numeric text, for example "12a", clears both the id and the name. A numeric id fills
    ''' the name from TraeCliente.
    ''' </summary>
    Private Sub TxtIdCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIdCliente.LostFocus
        If IsNumeric(Me.TxtIdCliente.Text) = False Then
            Me.TxtIdCliente.Text = ""
            Me.TxtNomCliente.Text = ""
        Else
            Me.TxtNomCliente.Text = TraeCliente(Trim(Me.TxtIdCliente.Text))

        End If
    End Sub

    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        ' The dialog is modal, so Glb_IdCliente is read only after the user closes it.
        frmSelCliente.ShowDialog()
        Me.TxtIdCliente.Text = Glb_IdCliente
        Me.TxtNomCliente.Text = TraeCliente(Trim(Me.TxtIdCliente.Text))
        Me.TxtIdCliente.Focus()
    End Sub

    ''' <summary>
    ''' Cancel clears the fields but keeps the form open for a new entry.
    ''' </summary>
    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        MsgBox("Accion Cancelada", MsgBoxStyle.Information, "Accion Cancelada")
        Call Me.Reset()
        Me.DpFechaCreacion.Focus()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Reset()
        Me.Close()
        MyBase.Dispose()
    End Sub

    Private Sub frmAltaCasos_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Reset()
        ' The options are passed as a String array, so the False literal arrives as its string
        ' form.
        Call pubRellenarCboSucursales(CboSucursal, Glb_Id_Empresa, New String() {Glb_GrupoUsuario, False, TrcId_Opcion.RegistraCliente})
        Call Conexiones.pubRellenarCboUsuarios(CmbUsuarioAsignado, True)

    End Sub

    Private Sub ChkVence_CheckedChanged(sender As Object, e As EventArgs) Handles ChkVence.CheckedChanged
        ' The due-date picker can be edited only while the expiry box is checked.
        Me.DpFechaVence.Enabled = Me.ChkVence.Checked
    End Sub
    
End Class
