''' <summary>
''' Shows the comments already recorded for one case and lets the user add a new comment with a
''' status. On load, it selects the current user in the assignment list and fills the grid for the
''' folio in txtFolioCaso through RellenaGrid. It also checks the option whose caption matches the
''' status label. On save, btnAgregar checks the date and sends company, folio, date, text and
''' status to TAL_SP_InsertaObservacionesCaso, then closes the form on success. NewEstatus carries
''' the status from load to save.
''' </summary>
Public Class frmRegistrarComentarioCaso
    Dim Transa As SqlClient.SqlTransaction
    ''' <summary>
    ''' Starts as lblEstatusServicioNuevo's text and is replaced on save by the checked option's
    ''' caption. If no option is checked, the label's value is sent.
    ''' </summary>
    Dim NewEstatus As String

    Private Sub frmRegistrarComentarioCasoCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Reset()

        Call pubRellenarCboUsuarios(Me.CmbAsignar, False)
        ' Preselects the logged-in user only when the list has entries; otherwise nothing is
        ' selected.
        If Me.CmbAsignar.Items.Count >= 1 Then
            Me.CmbAsignar.SelectedValue = Glb_Id_Usuario
        Else
            Me.CmbAsignar.SelectedIndex = -1
        End If

        Call RellenaGrid()
        NewEstatus = lblEstatusServicioNuevo.Text
        ' The comparison ignores case and surrounding spaces, so " detenido" checks "Detenido". If
        ' no caption matches, no option is checked.
        If UCase(Trim(NewEstatus)) = UCase(Trim(OptServicio.Text)) Then OptServicio.Checked = True
        If UCase(Trim(NewEstatus)) = UCase(Trim(OptCancelado.Text)) Then OptCancelado.Checked = True
        If UCase(Trim(NewEstatus)) = UCase(Trim(OptDetenido.Text)) Then OptDetenido.Checked = True
        If UCase(Trim(NewEstatus)) = UCase(Trim(OptPintura.Text)) Then OptPintura.Checked = True
        If UCase(Trim(NewEstatus)) = UCase(Trim(OptFinalizado.Text)) Then OptFinalizado.Checked = True

        ' Status options are enabled only when lblMovimiento has non-blank text.
        If Len(Trim(lblMovimiento.Text)) > 0 Then
            gpS.Enabled = True
        Else
            gpS.Enabled = False
        End If


    End Sub

    Private Sub Reset()
        TxtDescripcion.Text = ""
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Dim Err() As String
        Dim vParam() As String
        On Error GoTo Err


        ' The limit is midnight three days back, so with today the 10th any time on the 7th passes
        ' and the 6th is rejected. Future dates are not checked.
        If Me.DpFechaCreacion.Value < System.DateTime.Today.Date.AddDays(-3) Then
            MsgBox("No Puedes Registrar Una Llamada Telefonica Con una Fecha Menor a 3 Dias la Fecha Actual, Verifica Fechas", MsgBoxStyle.Critical, "Fecha de Llamada Incorrecta")
            Exit Sub
        End If

        ' If none is checked, NewEstatus keeps its load-time value.
        If OptServicio.Checked = True Then NewEstatus = OptServicio.Text
        If OptCancelado.Checked = True Then NewEstatus = OptCancelado.Text
        If OptDetenido.Checked = True Then NewEstatus = OptDetenido.Text
        If OptPintura.Checked = True Then NewEstatus = OptPintura.Text
        If OptFinalizado.Checked = True Then NewEstatus = OptFinalizado.Text

        ReDim vParam(25)
        vParam(0) = Glb_Id_Empresa.Trim
        vParam(1) = Trim(Me.txtFolioCaso.Text)
        ' Only the date part is sent, as text in year/month/day order.
        vParam(2) = Format(DpFechaCreacion.Value, "yyyy/MM/dd")
        vParam(3) = Trim(Me.TxtDescripcion.Text)
        vParam(4) = NewEstatus
        ReDim Err(4)
        Err = TAL_SP_InsertaObservacionesCaso(vParam)
        ' Element 0 equal to zero means success; otherwise element 1 holds the message shown.
        If Val(Err(0)) = 0 Then
            MsgBox("El Comentario se Registro Correctamente", MsgBoxStyle.Information, "Comentaro Registrado")
            Call Reset()
            Call RellenaGrid()
            Me.Close()
            Me.Dispose()
        Else
            MsgBox(Err(1), MsgBoxStyle.Information, "Error al insertar el Comentario")
        End If
        Exit Sub
' Any runtime error shows a generic message and closes the form, discarding the typed text.
Err:
        MsgBox("Error al intentar Registrar Comentario", MsgBoxStyle.Information, "Error ")
        Call Reset()

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub cmdRegresar_Click(sender As Object, e As EventArgs) Handles cmdRegresar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Lists every observation whose Caso equals the trimmed folio, passed as a parameter, and
    ''' writes the row count into the form caption. It uses the shared connection Glb_cnnServer.
    ''' </summary>
    Private Sub RellenaGrid()
        Dim SqlStr As String
        Dim CUANTOSFILAS As Integer
        Dim T As Integer
        On Error GoTo Err_Renamed
        SqlStr = ""
        SqlStr = SqlStr & " Select * "
        SqlStr = SqlStr & " From Casos_Observaciones C "
        SqlStr = SqlStr & "Where C.Caso <> -1 "

        SqlStr = SqlStr & " And C.Caso= @Caso"


        Me.GridComentarios.Rows.Clear()

        Me.Cursor = Cursors.WaitCursor
        Me.GridComentarios.Rows.Clear()


        Dim cmd As New SqlClient.SqlCommand(SqlStr, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Caso", Trim(Me.txtFolioCaso.Text))
        Dim rs As SqlClient.SqlDataReader
        rs = cmd.ExecuteReader()

        If rs.HasRows = True Then
            Me.Cursor = Cursors.WaitCursor
            Do While rs.Read
                Me.GridComentarios.Rows.Add(rs.Item("Id"), Format(rs.Item("Fecha"), "dd/MM/yyyy"), Trim(rs.Item("Observacion")), Trim(rs.Item("Id_Usuario")))
                T = T + 1
            Loop
        End If
        ' With no rows this reads "0 Comentarios Encontrados".
        Me.Text = T & " Comentarios Encontrados"
        Me.Cursor = Cursors.Default
        rs.Close()
        rs = Nothing
        cmd = Nothing
        Exit Sub
' Closes the reader if it was opened, restores the cursor and shows the error text.
Err_Renamed:
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
        cmd = Nothing
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub

    Private Sub OptServicio_CheckedChanged(sender As Object, e As EventArgs) Handles OptServicio.CheckedChanged

    End Sub
End Class
