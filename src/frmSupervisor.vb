Imports System.Data.SqlClient
''' <summary>
''' Supervisor approval: the caller puts the permission key in txtPermisoAutorizacion. A user
''' who is a supervisor (Gob_Usuarios.Autoriza = 'SI') and holds that permission confirms with
''' his user and password; then Supervisor = "SI". Otherwise Supervisor stays "NO". With no key,
''' being a supervisor is enough.
''' </summary>
Public Class frmSupervisor

    Private Sub frmSupervisor_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Supervisor = "NO"
        Me.txtUsuario.Text = ""
        Me.txtPassword.Text = ""
        Me.txtUsuario.Focus()
    End Sub

    Private Sub frmSupervisor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The key is the caller's for this one request; the next caller sets its own.
        Me.txtPermisoAutorizacion.Text = ""
        Me.txtPassword.Text = ""
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        On Error GoTo Err_Aceptar
        Dim sSql As String = " Select Coalesce(Autoriza,'NO') As Autoriza From Gob_Usuarios Where Usuario = @Usuario And Password = @Password And Estatus = 'ACTIVO' "
        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", Trim(Me.txtUsuario.Text))
        Cmd.Parameters.AddWithValue("@Password", Me.txtPassword.Text)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Dim Autoriza As String = ""
        Dim Existe As Boolean = Dr.Read
        If Existe Then Autoriza = Trim(Dr("Autoriza") & "")
        Dr.Close()

        If Not Existe Then
            MsgBox("Usuario o Contraseña Incorrectos", MsgBoxStyle.Critical, "Autorizacion de Supervisor")
            Me.txtPassword.Text = ""
            Me.txtUsuario.Focus()
            Exit Sub
        End If

        If UCase(Autoriza) <> "SI" Then
            MsgBox("El Usuario " & Trim(Me.txtUsuario.Text) & " no es Supervisor", MsgBoxStyle.Critical, "Autorizacion de Supervisor")
            Supervisor = "NO"
            Me.Close()
            Exit Sub
        End If

        If Trim(Me.txtPermisoAutorizacion.Text) <> "" Then
            If Not ChecaPermisoDeUsuario(Trim(Me.txtUsuario.Text), Trim(Me.txtPermisoAutorizacion.Text)) Then
                MsgBox("El Supervisor " & Trim(Me.txtUsuario.Text) & " no tiene el permiso " & Trim(Me.txtPermisoAutorizacion.Text), MsgBoxStyle.Critical, "Autorizacion de Supervisor")
                Supervisor = "NO"
                Me.Close()
                Exit Sub
            End If
        End If

        Supervisor = "SI"
        Me.Close()
        Exit Sub
Err_Aceptar:
        Supervisor = "NO"
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( frmSupervisor )")
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Supervisor = "NO"
        Me.Close()
    End Sub
End Class
