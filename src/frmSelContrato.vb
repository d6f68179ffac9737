' Lets the user pick a contract from a grid of contract services joined to their clients, filtered
' by a contract text and a status. Refresh first runs a count query and then a list query, both
' with the same filters. The count sets the progress bar and the title. Accepting by button,
' double-click or Enter copies the first cell of the current row into Glb_Contrato and closes the
' form, while Cancel leaves it empty. Both queries run on the shared Conexiones.Glb_cnnServer,
' which must already be open because nothing here opens it.
Imports System.data
Imports System.Data.SqlClient
Public Class frmSelContrato
    Private Sub frmSelContrato_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.txtFiltro.Text = ""
        Me.cmbEstatus.Text = "TODOS"
        Me.Grid.Rows.Clear()
    End Sub

    Private Sub frmSelContrato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FormateaGrid()
        ' Loading only sets up the grid and the status choice; no query runs, so the grid stays
        ' empty until Refresh is clicked.
        Me.cmbEstatus.SelectedIndex = 0
        Me.txtFiltro.Focus()
    End Sub

    Private Sub frmSelContrato_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any error from the height calculation is ignored, and the grid keeps its previous
        ' height.
        On Error Resume Next
        Me.Grid.Height = Me.Height - Me.FrameOpciones.Height - 40
    End Sub

    Private Sub FormateaGrid()
        ' Column 0 is the contract, because RellenaGrid adds Contrato as the first value of each
        ' row.
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub

    Private Function CuentaRegistros() As Integer

        Dim iResultado As Integer
        Dim sSql As String = ""

        sSql += " Select Count(*) As Registros  "
        sSql += " from servicioscontrato E "
        sSql += " inner join clientes C on E.id_cliente = C.id_Cliente "
        sSql += " Where E.movimiento <> -1 "

        ' The filter is wrapped in % on both sides, so it matches anywhere in the contract; for
        ' example "12" matches "A-120".
        If Trim(Me.txtFiltro.Text) <> "" Then
            sSql += " and E.Contrato Like @Filtro"
        End If

        If Trim(Me.cmbEstatus.Text) <> "TODOS" Then
            sSql += " And E.Estatus = @Estatus"
        End If

        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        ' Both parameters are always added, but the SQL only uses the ones whose clauses were
        ' appended above.
        Cmd.Parameters.AddWithValue("@Filtro", "%" & Trim(Me.txtFiltro.Text) & "%")
        Cmd.Parameters.AddWithValue("@Estatus", Trim(Me.cmbEstatus.Text))

        ' ExecuteScalar returns an Object, which is converted to Integer here.
        iResultado = Cmd.ExecuteScalar

        Cmd = Nothing
        Return iResultado
    End Function

    Private Sub RellenaGrid()
        On Error GoTo Err_Datos

        Dim sSql As String = ""

        sSql += " select "
        sSql += " s.movimiento, "
        sSql += " s.id_empresa, "
        sSql += " s.folio, "
        sSql += " c.nombre,"
        sSql += " s.contrato, "
        sSql += " s.concepto, "
        sSql += " s.estatus "
        sSql += " from  "
        sSql += " ServiciosContrato S"
        sSql += " inner join clientes C on S.id_cliente = C.id_Cliente "
        sSql += " Where movimiento <> -1 "

        If Trim(Me.txtFiltro.Text) <> "" Then
            sSql += " and Contrato Like @Filtro"
        End If

        If Trim(Me.cmbEstatus.Text) <> "TODOS" Then
            sSql += " And S.Estatus = @Estatus"
        End If

        Grid.Rows.Clear()

        Cursor = Cursors.WaitCursor
        Me.Grid.Rows.Clear()

        ' The progress bar maximum comes from this count, which applies the same filters as the grid query.
        Dim iReg As Integer = CuentaRegistros()
        ' Barra.Value must stay within Maximum, so the loop below depends on the count matching
        ' the number of rows read.
        Me.Barra.Maximum = iReg
        Me.Barra.Value = 0
        Me.Text = CStr(iReg) & " Empleados Encontrados"

        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Filtro", "%" & Trim(Me.txtFiltro.Text) & "%")
        Cmd.Parameters.AddWithValue("@Estatus", Trim(Me.cmbEstatus.Text))

        Dim Dr As SqlDataReader

        Dim Renglon As Integer

        Dr = Cmd.ExecuteReader
        If Dr.HasRows Then
            Cursor = Cursors.WaitCursor
            Do While Dr.Read
                ' The cell order differs from the SELECT order: Contrato comes first and
                ' Movimiento second, which is what the click and accept handlers read. A NULL
                ' column cannot convert for Trim, so it jumps to Err_Datos.
                Me.Grid.Rows.Add(Trim(Dr("Contrato")), Trim(Dr("Movimiento")), Trim(Dr("Id_empresa")), Trim(Dr("Folio")), Trim(Dr("Nombre")), Trim(Dr("Concepto")), Trim(Dr("Estatus")))

                Renglon = Renglon + 1
                Me.Barra.Value = Renglon
            Loop
        End If

        Cursor = Cursors.Default
        Dr.Close()
        Dr = Nothing
        Cmd = Nothing
        Me.Grid.Focus()
        Exit Sub
' The reader is closed on failure as well, because an open reader on the shared connection would
' block the next command run on it.
Err_Datos:
        Cursor = Cursors.Default
        If Not Dr Is Nothing Then Dr.Close()
        Dr = Nothing
        Cmd = Nothing
        MsgBox(Err.Description, , "Error (RellenaGrid)")

    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

        ' Clicks on the header row have RowIndex -1 and are skipped.
        If Me.Grid.Rows.Count >= 1 And e.RowIndex >= 0 Then
            ' Cells 0 and 1 hold contract and movement. The row is the event's: while a row is
            ' being added, CurrentCell and the row's values may not be set yet.
            Me.Text = Trim(Me.Grid.Rows(e.RowIndex).Cells(0).Value & "") + " - " + Trim(Me.Grid.Rows(e.RowIndex).Cells(1).Value & "")
        End If
    End Sub


    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        If Len(iId_EmpleadoSel) = 0 Then iId_EmpleadoSel = 0
        If Me.Grid.Rows.Count >= 1 Then
            ' The chosen row is the one holding the current cell, not the last row clicked.
            Glb_Contrato = Trim(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells(0).Value.ToString())
        End If
        Me.Close()
    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        ' A double-click on a cell accepts in the same way as the button.
        cmdAceptar_Click(sender, e)
    End Sub

    Private Sub Grid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' Moving between cells with the keyboard updates the title in the same way a click does.
        Grid_CellContentClick(sender, e)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Enter accepts only while the grid has focus.
        If e.KeyCode = Keys.Enter And Me.Grid.Focused Then
            cmdAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' Clearing Glb_Contrato means cancelling never passes on a contract left over from an
        ' earlier selection.
        Glb_Contrato = ""
        Me.Close()
    End Sub
End Class
