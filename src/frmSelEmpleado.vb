Imports System.Data.SqlClient
''' <summary>
''' Employee picker: lists the employees whose key or name holds the text searched and leaves
''' the chosen one in iId_EmpleadoSel, sClave_EmpleadoSel and sNombreEmpleadoSel. Cancel leaves
''' iId_EmpleadoSel at 0 and the others empty.
''' </summary>
Public Class frmSelEmpleado

    ''' <summary>
    ''' Resets the selection to id 0 and empty texts on every showing, so a close from the title bar
    ''' leaves that no-selection state. When no status is chosen it picks the second entry, not the
    ''' first as the client picker does.
    ''' </summary>
    Private Sub frmSelEmpleado_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        iId_EmpleadoSel = 0
        sClave_EmpleadoSel = ""
        sNombreEmpleadoSel = ""
        If Me.cmbEstatus.SelectedIndex < 0 Then Me.cmbEstatus.SelectedIndex = 1
        RellenaGrid()
        Me.txtFiltro.Focus()
    End Sub

    Private Sub frmSelEmpleado_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.txtFiltro.Text = ""
        Me.Grid.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Both sides of the filter get %, so an empty filter lists every employee whose key or name is
    ''' non-null. The WHERE tests the raw Cve_Empleado column, while the SELECT returns it coalesced
    ''' to an empty string.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo Err_Datos
        Dim sSql As String = ""
        sSql += " Select Id_Empleado, Coalesce(Cve_Empleado,'') As Cve_Empleado, Nombre, Coalesce(Estatus,'') As Estatus From Nom_Empleados "
        sSql += " Where (Cve_Empleado Like @Filtro Or Nombre Like @Filtro) "
        If Trim(Me.cmbEstatus.Text) <> "TODOS" And Trim(Me.cmbEstatus.Text) <> "" Then
            sSql += " And Estatus = @Estatus "
        End If
        sSql += " Order By Nombre "

        Cursor = Cursors.WaitCursor
        Me.Grid.Rows.Clear()
        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Filtro", "%" & Trim(Me.txtFiltro.Text) & "%")
        ' @Estatus is added even when the query text does not use it.
        Cmd.Parameters.AddWithValue("@Estatus", Trim(Me.cmbEstatus.Text))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Do While Dr.Read
            ' The id goes into the grid as the reader's value, not turned into text or trimmed, so
            ' it is the value CInt converts on accept; key, name and status are made trimmed text,
            ' with nulls turned into empty strings.
            Me.Grid.Rows.Add(Dr("Id_Empleado"), Trim(Dr("Cve_Empleado") & ""), Trim(Dr("Nombre") & ""), Trim(Dr("Estatus") & ""))
        Loop
        Dr.Close()
        ' At least 1 so Value fits. With 0 rows, Maximum is 1 and Value is 0.
        Me.Barra.Maximum = Math.Max(Me.Grid.Rows.Count, 1)
        Me.Barra.Value = Me.Grid.Rows.Count
        Me.Text = CStr(Me.Grid.Rows.Count) & " Empleados Encontrados"
        Cursor = Cursors.Default
        Exit Sub
Err_Datos:
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' With no current row, the id stays 0 and the texts stay empty from the showing, and the form
    ''' closes.
    ''' </summary>
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        If Me.Grid.CurrentRow IsNot Nothing Then
            iId_EmpleadoSel = CInt(Me.Grid.CurrentRow.Cells("ColId_Empleado").Value)
            sClave_EmpleadoSel = Me.Grid.CurrentRow.Cells("ColClave").Value.ToString
            sNombreEmpleadoSel = Me.Grid.CurrentRow.Cells("ColNombre").Value.ToString
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' 0 is the same no-selection id the form sets when it is shown.
    ''' </summary>
    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        iId_EmpleadoSel = 0
        sClave_EmpleadoSel = ""
        sNombreEmpleadoSel = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' A double-click on the header row, whose index is -1, is ignored.
    ''' </summary>
    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex >= 0 Then cmdAceptar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Enter accepts the current row; Handled marks the key as consumed.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            cmdAceptar_Click(sender, e)
        End If
    End Sub
End Class
