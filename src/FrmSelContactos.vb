Imports System.Data.SqlClient
''' <summary>
''' Contact picker: lists the contacts of the client (chkTipo checked) or supplier whose key the
''' caller puts in txtCodigoCliProv, and leaves the chosen one in Glb_Id_Contacto. Cancel leaves
''' Glb_Id_Contacto as it was.
''' </summary>
Public Class FrmSelContactos

    ''' <summary>
    ''' The grid is reloaded each time the form becomes visible, so reopening it after the caller
    ''' changes txtCodigoCliProv or chkTipo lists that party's contacts; hiding the form also raises
    ''' this event and returns early.
    ''' </summary>
    Private Sub FrmSelContactos_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        RellenaGrid()
        Me.txtFiltro.Focus()
    End Sub

    ''' <summary>
    ''' Clearing the filter and the rows on close means the next showing starts unfiltered, with no
    ''' rows left over from the last party.
    ''' </summary>
    Private Sub FrmSelContactos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.txtFiltro.Text = ""
        Me.Grid.Rows.Clear()
    End Sub

    Private Sub RellenaGrid()
        On Error GoTo Err_Datos
        Dim sSql As String = ""
        sSql += " Select Id_Contacto, Nombre, Coalesce(Puesto,'') As Puesto, Coalesce(Telefono,'') As Telefono, Coalesce(Email,'') As Email "
        sSql += " From Contactos "
        sSql += " Where CliPro = @CliPro And Codigo = @Codigo And Nombre Like @Filtro "
        sSql += " Order By Nombre "

        Cursor = Cursors.WaitCursor
        Me.Grid.Rows.Clear()
        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        ' A checked chkTipo selects client contacts ("CLI"); unchecked selects supplier contacts
        ' ("PRO").
        Cmd.Parameters.AddWithValue("@CliPro", IIf(Me.chkTipo.Checked, "CLI", "PRO"))
        Cmd.Parameters.AddWithValue("@Codigo", Trim(Me.txtCodigoCliProv.Text))
        ' The filter is wrapped in % on both sides, so a name matches when it contains the typed
        ' text anywhere, for example "ana" matches "Juana".
        Cmd.Parameters.AddWithValue("@Filtro", "%" & Trim(Me.txtFiltro.Text) & "%")
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Do While Dr.Read
            Me.Grid.Rows.Add(Dr("Id_Contacto"), Trim(Dr("Nombre") & ""), Trim(Dr("Puesto") & ""), Trim(Dr("Telefono") & ""), Trim(Dr("Email") & ""))
        Loop
        Dr.Close()
        ' Maximum is kept at least 1 so the bar has a valid range even with no rows: 0 rows gives
        ' Maximum 1 and Value 0, and 7 rows gives 7 and 7.
        Me.Barra.Maximum = Math.Max(Me.Grid.Rows.Count, 1)
        Me.Barra.Value = Me.Grid.Rows.Count
        Me.Text = CStr(Me.Grid.Rows.Count) & " Contactos Encontrados"
        Cursor = Cursors.Default
        Exit Sub
Err_Datos:
        ' Any failure in the query or the reading jumps here, restores the cursor and reports the
        ' message, keeping whatever rows were added before it.
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' With no current row, Glb_Id_Contacto keeps its previous value and the form still closes.
        If Me.Grid.CurrentRow IsNot Nothing Then
            Glb_Id_Contacto = CInt(Me.Grid.CurrentRow.Cells("ColId_Contacto").Value)
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        ' Header clicks arrive with RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then cmdAceptar_Click(sender, e)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter handled keeps the grid from moving to the next row first, so the
            ' highlighted contact is the one taken.
            e.Handled = True
            cmdAceptar_Click(sender, e)
        End If
    End Sub
End Class
