''' <summary>
''' Shows a selection dialog of machinery service receptions read from the database, filtered by
''' status plus optional client or concept text, movement, serial and employee id. RellenaGrid
''' builds a parameterized query, fills the grid and the progress bar, then takes the current row as
''' the selection. Choosing a row by click, by keyboard cell entry or after a refresh writes the
''' movement into sPedidoServicioTaller and a readable summary into sInfoServicioTaller, which the
''' calling code reads after the form closes. Accept, double click and Enter close the form and keep
''' the selection, while Cancel clears the movement first. Closing also resets the text filter and
''' the status and empties the grid.
''' </summary>
Public Class frmSelServicioTaller
  
  ''' <summary>
  ''' Employee id of the selected row, taken from its Col_Id_Empleado cell.
  ''' </summary>
  Dim iId_Empleado As Integer

  Private Sub frmSelServicioTaller_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' Runs on every close, including after Accept, so the next showing starts from these defaults
    ' with no stale rows to pick.
    txtFiltro.Text = ""
    cmbEstatus.Text = "ACTIVO"
    Grid.Rows.Clear()
  End Sub
  Private Sub frmSelServicioTaller_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Call FormateaGrid()
    ' The grid is not filled here; it stays empty until Refresh is pressed.
    cmbEstatus.SelectedIndex = 0
    txtFiltro.Focus()
  End Sub

  Private Sub frmSelServicioTaller_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    On Error Resume Next
    ' Any error from this assignment, for example when the form is made very small, is ignored.
    Grid.Height = Me.Height - FrameOpciones.Height - 40
  End Sub

  Private Sub FormateaGrid()
    Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
  End Sub

  Private Sub cmdRefrescar_Click_1(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
    RellenaGrid()
  End Sub

  Private Sub RellenaGrid()
    Dim Qry As String = ""
    Qry &= " Select R.Movimiento,  r.TipoServicio,"
    ' Coalesce turns a missing workshop match into an empty Taller value instead of NULL.
    Qry &= " Coalesce((Select S.id_sucursal  From Gob_Rel_DirEmpSuc Re  "
    Qry &= " Inner Join Gob_Sucursales S On Re.Id_Sucursal =S.id_sucursal"
    Qry &= " Where S.id =R.Id_Sucursal_Taller and Re.Id_Empresa=R.Id_Empresa) ,'') Taller,"
    Qry &= " t.TipoMaquinaria ,    "                 'Tipo
    Qry &= " q.Serie,              "                 'Serie
    Qry &= " ma.Marca,             "                 'Marca
    Qry &= " mo.Modelo ,           "                 'Modelo
    Qry &= " c.nombre As cliente,  "                 'Cliente 
    Qry &= " Coalesce(R.Concepto,'') as Concepto,           "                 'Concepto 
    Qry &= " R.Estatus,R.Id_Empleado,Coalesce((Select Nombre From Nom_Empleados where Id_Empleado = R.Id_Empleado),'') as Mecanico "
    Qry &= " From RecepcionMaquinaria  R   "
    Qry &= " INNER JOIN Maquinaria Q ON Q.Id_Maquinaria = R.Id_Maquinaria      "
    Qry &= " INNER JOIN MARCAS MA ON MA.ID_MARCA= Q.Id_Marca                   "
    Qry &= " INNER JOIN ModeloMaquinaria  MO ON MO.Id_Modelo  = Q.Id_Modelo    "
    Qry &= " INNER JOIN TipoMaquinaria T ON MO.Id_TipoMaquinaria  = t.Id_TipoMaquinaria "
    Qry &= " INNER JOIN clientes C ON C.id_cliente = Q.Id_cliente              "
    Qry &= " Where R.Estatus = @Estatus                 "
    ' The text goes to client name or concept depending on the radio button; if neither is
    ' checked, the text is ignored.
    If Trim(txtFiltro.Text) <> "" Then
      If rbtnOpcBuscar.Checked Then 'Cliente
        ' The % wildcards are joined on the SQL side, so user text reaches the query only as a
        ' parameter; for example "SAN" matches any client name containing SAN.
        Qry &= " And c.nombre Like '%' + @Filtro + '%'"
      ElseIf rbtnOpcBuscar2.Checked Then 'Concepto
        Qry &= " And r.concepto Like '%' + @Filtro + '%'"
      End If
    End If
    If Len(Trim(txtMovFiltro.Text)) > 0 Then
      Qry &= " And r.movimiento Like '%' + @MovFiltro + '%'"
    End If
    If Len(Trim(TxtSerieFiltro.Text)) > 0 Then
      Qry &= " And q.Serie Like '%' + @SerieFiltro + '%'"
    End If
    ' Val gives 0 for empty or non-numeric text, which skips this filter; "12abc" gives 12.
    If Val(txtId_Empleado.Text) > 0 Then
      Qry &= " And R.Id_Empleado = @Id_Empleado"
    End If
    Qry &= " Order By r.Movimiento "
    Grid.Rows.Clear()
    Me.Cursor = Cursors.WaitCursor
    Grid.Rows.Clear()
    ' The row count is not known in advance, so during the loop Maximum stays one above Value;
    ' with 3 rows it ends at Maximum 4, and Value is then set to 4 to fill the bar.
    Barra.Maximum = 1
    Barra.Value = 0
    Dim Reg As Integer
    Dim cmm As New SqlClient.SqlCommand(Qry, Glb_cnnServer())
    ' All five parameters are always sent, even when the query does not use them.
    cmm.Parameters.AddWithValue("@Estatus", Trim(cmbEstatus.Text))
    cmm.Parameters.AddWithValue("@Filtro", Trim(txtFiltro.Text))
    cmm.Parameters.AddWithValue("@MovFiltro", Trim(txtMovFiltro.Text))
    cmm.Parameters.AddWithValue("@SerieFiltro", Trim(TxtSerieFiltro.Text))
    cmm.Parameters.AddWithValue("@Id_Empleado", CInt(Val(txtId_Empleado.Text)))
    Dim rsT As SqlClient.SqlDataReader = cmm.ExecuteReader
    If rsT.HasRows Then
      Me.Cursor = Cursors.WaitCursor
      Do While rsT.Read
        ' Values must follow the grid's column order, because Grid_CellContentClick reads cells 1
        ' and 3 by position.
        Grid.Rows.Add( _
          Trim(rsT("Movimiento")), _
          Trim(rsT("TipoServicio")), _
          Trim(rsT("Taller")), _
          Trim(rsT("TipoMaquinaria")), _
          Trim(rsT("Marca")), _
          Trim(rsT("Modelo")), _
          Trim(rsT("Serie")), _
          Trim(rsT("Cliente")), _
          Trim(rsT("concepto")), _
          Trim(rsT("Estatus")), _
          Trim(rsT("Id_Empleado")), _
          Trim(rsT("Mecanico")) _
            )
        Reg += 1
        Barra.Maximum = Reg + 1
        Barra.Value = Reg
      Loop
      Barra.Value = Reg + 1
    End If
    ' For example "3 Servicio de Taller Encontrados"; selecting a current row then replaces this
    ' title.
    Me.Text = Reg & " Servicio de Taller Encontrados "
    Me.Cursor = Cursors.Default
    rsT.Close()
    rsT = Nothing
    cmm = Nothing
    ' Under Mono the first cell was entered before its values were set: the current row is taken now.
    If Grid.CurrentCell IsNot Nothing Then Grid_CellContentClick(Grid, Nothing)
    Grid.Focus()
  End Sub

  Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs)
    RellenaGrid()
  End Sub

  Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
    If Grid.Rows.Count >= 1 Then
      ' Reads from the row of the current cell, not from the row given in the event arguments.
      iId_Empleado = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_Empleado").Value
      sPedidoServicioTaller = Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColMovimiento.Name).Value.ToString)
      ' The summary is service type, workshop, brand, machinery type, model and serial, joined by
      ' single spaces.
      sInfoServicioTaller = Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColTipoServicio.Name).Value.ToString) & " " & Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColTaller.Name).Value.ToString) & " " & Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColMarca.Name).Value.ToString) & " " & Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColTipo.Name).Value.ToString) & " " & Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColModelo.Name).Value.ToString) & " " & Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(ColSerie.Name).Value.ToString)
      ' With the order used in RellenaGrid, cells 1 and 3 are TipoServicio and TipoMaquinaria.
      Me.Text = Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(1).Value.ToString) & " - " & Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(3).Value.ToString)
    Else
      sPedidoServicioTaller = ""
      sInfoServicioTaller = ""
    End If
  End Sub
  Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
    If Len(sPedidoServicioTaller) = 0 Then sPedidoServicioTaller = ""
    ' The shared variables keep the last selection for the caller, while FormClosing clears the
    ' grid and filters.
    Me.Close()
  End Sub
  Private Sub Grid_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
    ' Double click uses the same accept path as the button.
    cmdAceptar_Click(sender, e)
  End Sub

  Private Sub Grid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEnter
    ' Moving with the keyboard also updates the selection, not just clicking.
    ' Mono enters the first cell while Rows.Add is still adding the row, before its values are set.
    If Grid.Rows(e.RowIndex).Cells(0).Value Is Nothing Then Exit Sub
    ' The event arguments are passed on but not read there; the current cell decides the row.
    Grid_CellContentClick(sender, e)
  End Sub

  Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
    ' Enter accepts the current selection only while the grid has focus.
    If e.KeyCode = Keys.Enter And Grid.Focused Then
      cmdAceptar_Click(sender, e)
    End If
  End Sub

  Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
    ' Only the movement is cleared; sInfoServicioTaller and iId_Empleado keep the values from the
    ' last selected row.
    sPedidoServicioTaller = ""
    Me.Close()
  End Sub
End Class
