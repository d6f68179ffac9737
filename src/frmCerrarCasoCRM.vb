Imports System.Data.SqlClient

''' <summary>
''' Changes the status of a case (frmAbcCasos: "Modifica Estatus" and "Cerrar Caso"). The caller
''' fills the case's fields and may preset the new status; on saving, RefrescaEstatusCasoNew and
''' EstatusCasoNew tell it the status the case took.
''' </summary>
Public Class frmCerrarCasoCRM

    ''' <summary>
    ''' The return flags are reset on every load, so closing without saving leaves
    ''' RefrescaEstatusCasoNew False and the caller does not recolour its grid row.
    ''' </summary>
    Private Sub frmCerrarCasoCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefrescaEstatusCasoNew = False
        EstatusCasoNew = ""
    End Sub

    ''' <summary>
    ''' Unchecking a button also raises this event, so only the button becoming checked writes its
    ''' Text as the new status.
    ''' </summary>
    Private Sub OptEstatus_CheckedChanged(sender As Object, e As EventArgs) Handles OptActivo.CheckedChanged, OptDetenido.CheckedChanged, OptCancelado.CheckedChanged, OptRechazado.CheckedChanged, OptFinalizado.CheckedChanged
        If CType(sender, RadioButton).Checked Then txtNuevoEstatus.Text = CType(sender, RadioButton).Text
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        On Error GoTo Err_Aceptar
        If Trim(txtNuevoEstatus.Text) = "" Then
            MsgBox("Selecciona el Nuevo Estatus del Caso", MsgBoxStyle.Information, "Estatus Incorrecto")
            Exit Sub
        End If
        Dim Cmd As New SqlCommand("Update Casos Set EstatusCaso = @EstatusCaso, Fum = @Fum, Id_Usuario = @Id_Usuario Where Caso = @Caso", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@EstatusCaso", Trim(txtNuevoEstatus.Text))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        ' Val reads the leading number of the folio text, e.g. "125 " gives 125, and text with no
        ' leading number gives 0.
        Cmd.Parameters.AddWithValue("@Caso", CInt(Val(txtFolioCaso.Text)))
        ' The flags are set only when at least one row was updated. Otherwise the form stays open
        ' and the caller sees no change.
        If Cmd.ExecuteNonQuery > 0 Then
            RefrescaEstatusCasoNew = True
            EstatusCasoNew = Trim(txtNuevoEstatus.Text)
            MsgBox("El Caso " & Trim(txtFolioCaso.Text) & " Cambio a Estatus " & EstatusCasoNew, MsgBoxStyle.Information, "Estatus Modificado")
            Me.Close()
            Me.Dispose()
        Else
            MsgBox("El Caso " & Trim(txtFolioCaso.Text) & " No se Localizo", MsgBoxStyle.Critical, "Caso no Localizado")
        End If
        Exit Sub
' On an error the flags keep their load values and the form stays open.
Err_Aceptar:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Modificar Estatus del Caso )")
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        RefrescaEstatusCasoNew = False
        Me.Close()
        Me.Dispose()
    End Sub
End Class
