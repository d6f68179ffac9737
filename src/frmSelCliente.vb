Imports System.Data.SqlClient
''' <summary>
''' Client picker: lists the clients whose key or name holds the text searched and leaves the
''' chosen one in Glb_IdCliente, Glb_NombreCliente and Glb_EstatusCliente. Cancel leaves them
''' empty.
''' </summary>
Public Class frmSelCliente

    ''' <summary>
    ''' Clears the three globals every time the form is shown, so closing it from the title bar,
    ''' which runs neither button handler, also leaves them empty. It then picks the first status
    ''' when none is chosen, loads the grid and puts the cursor in the filter box.
    ''' </summary>
    Private Sub frmSelCliente_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Glb_IdCliente = ""
        Glb_NombreCliente = ""
        Glb_EstatusCliente = ""
        If Me.cmbEstatus.SelectedIndex < 0 Then Me.cmbEstatus.SelectedIndex = 0
        RellenaGrid()
        Me.txtFiltro.Focus()
    End Sub

    ''' <summary>
    ''' Empties the filter and the grid on close, so the next showing starts with no search text
    ''' before VisibleChanged reloads the list.
    ''' </summary>
    Private Sub frmSelCliente_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.txtFiltro.Text = ""
        Me.Grid.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The filter text is trimmed and wrapped in % on both sides, so "ab" becomes "%ab%" and
    ''' matches anywhere in the key or the name; an empty filter gives "%%", which matches every
    ''' non-null value.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo Err_Datos
        Dim sSql As String = ""
        sSql += " Select Id_Cliente, Nombre, Coalesce(Estatus,'') As Estatus From Clientes "
        sSql += " Where (Id_Cliente Like @Filtro Or Nombre Like @Filtro) "
        If Trim(Me.cmbEstatus.Text) <> "TODOS" And Trim(Me.cmbEstatus.Text) <> "" Then
            sSql += " And Estatus = @Estatus "
        End If
        sSql += " Order By Nombre "

        Cursor = Cursors.WaitCursor
        Me.Grid.Rows.Clear()
        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Filtro", "%" & Trim(Me.txtFiltro.Text) & "%")
        ' @Estatus is always added, whether or not the status condition was appended to the query.
        Cmd.Parameters.AddWithValue("@Estatus", Trim(Me.cmbEstatus.Text))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Do While Dr.Read
            ' Appending "" turns a database null into an empty string before Trim. The cells go in
            ' the grid's column order: key, name, status.
            Me.Grid.Rows.Add(Trim(Dr("Id_Cliente") & ""), Trim(Dr("Nombre") & ""), Trim(Dr("Estatus") & ""))
        Loop
        Dr.Close()
        ' Maximum is at least 1 so Value never exceeds it. With 0 rows, Maximum is 1 and Value is
        ' 0. With 25 rows, both are 25 and the bar is full.
        Me.Barra.Maximum = Math.Max(Me.Grid.Rows.Count, 1)
        Me.Barra.Value = Me.Grid.Rows.Count
        Me.Text = CStr(Me.Grid.Rows.Count) & " Clientes Encontrados"
        Cursor = Cursors.Default
        Exit Sub
' Any failure in building or reading the query lands here; the grid keeps whatever rows were added
' before the error.
Err_Datos:
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Reads the current row by column name. With no current row, as on an empty grid, the globals
    ''' keep the empty values set on showing and the form just closes.
    ''' </summary>
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        If Me.Grid.CurrentRow IsNot Nothing Then
            Glb_IdCliente = Me.Grid.CurrentRow.Cells("ColId_Cliente").Value.ToString
            Glb_NombreCliente = Me.Grid.CurrentRow.Cells("ColNombre").Value.ToString
            Glb_EstatusCliente = Me.Grid.CurrentRow.Cells("ColEstatus").Value.ToString
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Glb_IdCliente = ""
        Glb_NombreCliente = ""
        Glb_EstatusCliente = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' RowIndex -1 is the header row, so double-clicking a header does not accept.
    ''' </summary>
    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex >= 0 Then cmdAceptar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Enter on the grid accepts the current row just as the Aceptar button does; Handled marks the
    ''' key as consumed.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            cmdAceptar_Click(sender, e)
        End If
    End Sub
End Class
