''' <summary>
''' Lets the user pick a machine from a grid filled by a SQL query, leaving the chosen row's id,
''' brand, model, type, serial numbers and open-service count in variables declared outside this
''' class. RellenaGrid builds and runs the query, adds one row per machine, then copies the current
''' row through Grid_CellContentClick, which cell entry and clicks also reach. Accept, double-click
''' and Enter all go through cmdAceptar_Click, which may ask for supervisor approval before closing,
''' while Cancel clears the selection first. Closing empties the filter and the grid, so the form
''' shows no rows until a refresh runs.
''' </summary>
Public Class frmSelMaquinaria
    Private Sub frmSelMaquinaria_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing here means a reused form instance reopens with an empty grid and filter, while
        ' the chosen values survive because they are stored outside the form.
        txtFiltro.Text = "" : Grid.Rows.Clear()
    End Sub

    Private Sub frmSelMaquinaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FormateaGrid()
        txtFiltro.Focus()
    End Sub

    Private Sub frmSelMaquinaria_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' Keeps the grid filling the height left below the options frame, with a fixed 40-pixel
        ' margin; any error while resizing is ignored so no message appears.
        Grid.Height = Me.Height - FrameOpciones.Height - 40
    End Sub
    Private Sub FormateaGrid()
        ' Column 0 holds the numeric machine id and is centred.
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub
    Private Sub cmdRefrescar_Click_1(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub
    Private Sub RellenaGrid()
        On Error GoTo Err_
        Dim Sql As String = "", oData As Data.SqlClient.SqlDataReader, ClsComand As Data.SqlClient.SqlCommand, Cont As Integer, VarEnServicio As Integer
        Sql = ""
        Sql = Sql + " Select  M1.Id_Maquinaria, "
        Sql = Sql + " M1.Serie,COALESCE(M1.SerieMotor,'') AS SerieMotor,COALESCE(M1.SerieTransmision,'') AS  SerieTransmision , "
        Sql = Sql + " M3.Modelo,                "
        Sql = Sql + " M4.TipoMaquinaria,        "
        Sql = Sql + " M2.Marca ,                  "
        ' The correlated subquery counts rows for this one machine, so it yields 0 rather than
        ' NULL when the machine has no open reception.
        Sql = Sql + " (Select COUNT(id_maquinaria) from RecepcionMaquinaria where Estatus='SERVICIO' and AutorizaFactura =0 "
        Sql = Sql + " AND Id_Maquinaria = M1.Id_Maquinaria "
        Sql = Sql + " ) AS EnServicio "
        Sql = Sql + " From  Maquinaria M1       "
        Sql = Sql + " inner join Marcas M2 on M1.id_marca                       =   M2.id_marca         "
        Sql = Sql + " inner join ModeloMaquinaria M3 on M1.Id_Modelo            =   M3.Id_Modelo        "
        Sql = Sql + " inner join TipoMaquinaria   M4 on M3.Id_TipoMaquinaria    =   M4.Id_TipoMaquinaria"
        ' Keeps only machines whose Estatus is 1 and excludes id 0.
        Sql = Sql + " Where M1.id_Maquinaria <> 0        "
        Sql = Sql + " AND M1.Estatus=1"
        If Trim(TxtEstatusTaller.Text) <> "TODOS" Then
            Sql = Sql + " And (M1.id_cliente = @IdCliente                        "
            Sql = Sql + " OR EXISTS ( "
            Sql = Sql + " SELECT 1 "
            Sql = Sql + " FROM RentaMaquinaria M "
            Sql = Sql + " WHERE M.Id_Maquinaria = M1.Id_Maquinaria "
            Sql = Sql + "   AND M.ID_CLIENTE = @IdCliente "
            Sql = Sql + " And M.Estatus = 'EN RENTA'"
            Sql = Sql + " )  )                      "
        End If
        If Trim(txtFiltro.Text) <> "" Then
            ' Matches the text anywhere in Serie, so a filter of 12 finds both A123 and 120B.
            Sql = Sql + " And Serie Like ('%' + @Filtro + '%')                             "
        End If
        Sql = Sql + " Order By M1.id_maquinaria                                                         "
        Grid.Rows.Clear()
        Me.Cursor = Cursors.WaitCursor : Grid.Rows.Clear()
        Barra.Value = 0 : ClsComand = New Data.SqlClient.SqlCommand(Sql, Conexiones.Glb_cnnServer())
        ' Parameters are added under the same conditions as their SQL clauses, so each placeholder
        ' in the built text is bound; the client id is passed as trimmed text.
        If Trim(TxtEstatusTaller.Text) <> "TODOS" Then ClsComand.Parameters.AddWithValue("@IdCliente", Trim(TxtId_cliente.Text))
        If Trim(txtFiltro.Text) <> "" Then ClsComand.Parameters.AddWithValue("@Filtro", Trim(txtFiltro.Text))
        oData = ClsComand.ExecuteReader
        If oData.HasRows Then
            Me.Cursor = Cursors.WaitCursor
            While oData.Read
                ' Column order matters: Grid_CellContentClick reads id, brand, model and type by
                ' index 0 to 3, and the serial and count columns by name.
                Grid.Rows.Add(Convert.ToInt32(oData("Id_Maquinaria")),          '0
                              Trim(oData("Marca")),                             '1
                              Trim(oData("Modelo")),                            '2
                              Trim(oData("TipoMaquinaria")),                    '3
                              Trim(oData("Serie")),                             '4
                              Trim(oData("SerieMotor")),
                              Trim(oData("SerieTransmision")),
                              oData("EnServicio")
                              )
                ' Maximum is kept one above Value so the assignment never exceeds it; after three
                ' rows Maximum is 4 and Value is 3.
                Cont += 1 : Barra.Maximum = Cont + 1 : Barra.Value = Cont
                ' The EnServicio column counts receptions for this machine still in 'SERVICIO'
                ' with AutorizaFactura = 0. Any count above 0 paints the row red on white;
                ' Accept asks for approval on any count above 0.
                If oData("EnServicio") > 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.White
                Else
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.WhiteSmoke
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
                End If
            End While
        End If
        ' With no rows Cont stays 0 and the title reads 0 Maquinas Encontradas.
        Me.Text = Cont & " Maquinas Encontradas"
        Me.Cursor = Cursors.Default
        oData.Close() : oData = Nothing : ClsComand = Nothing
        ' Under Mono the first cell was entered before its values were set: the current row is taken now.
        If Grid.CurrentCell IsNot Nothing Then Grid_CellContentClick(Grid, Nothing)
        Grid.Focus()
        Exit Sub
Err_:
        ' On any error the reader is closed if it was opened, so it does not stay open on the
        ' connection it came from.
        If Not oData Is Nothing AndAlso Not oData.IsClosed Then oData.Close()
        Me.Cursor = Cursors.Default
        oData = Nothing : ClsComand = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub
    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs)
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Reads only Grid.CurrentCell and never e, which is why RellenaGrid can call it with Nothing;
    ''' with an empty grid it zeroes the selection instead.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If Grid.Rows.Count >= 1 Then
            iId_MaquinariaSel = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
            sMarca = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(1).Value.ToString)
            sModelo = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(2).Value.ToString)
            sSerieMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSerie").Value.ToString)
            sSerieMotorMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSerieMotor").Value.ToString)
            sSerieTransmisionMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSerieTransmision").Value.ToString)
            sTipoMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(3).Value.ToString)
            ' cmdAceptar_Click compares this count with 0 to decide whether approval is needed.
            iEnServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColEnServicio").Value
            Me.Text = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString) & " - " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(1).Value.ToString)
        Else
            iId_MaquinariaSel = 0 : sMarca = "" : sModelo = "" : sSerieMaquinaria = "" : sTipoMaquinaria = "" : iEnServicio = 0
        End If
    End Sub
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        ' Approval is asked only when txtValidaEstatus is SI and the selected machine has at least
        ' one open service reception; Supervisor is read after frmSupervisor closes and is set
        ' back to NO so one approval is not reused.
        If txtValidaEstatus.Text = "SI" Then
            If iEnServicio > 0 Then
                frmSupervisor.txtPermisoAutorizacion.Text = "AGREGA_MAQ_EN_SERVICIO"
                frmSupervisor.ShowDialog()
                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ,Verifiquelo con su Administrador", vbCritical, "Permiso Denegado")
                    Exit Sub
                Else
                    Supervisor = "NO"
                End If
            End If
        End If
        ' Closing raises FormClosing, which clears the grid, but the selection variables keep
        ' their values.
        Me.Close()
    End Sub
    Private Sub Grid_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        cmdAceptar_Click(sender, e)
    End Sub

    Private Sub Grid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' Mono enters the first cell while Rows.Add is still adding the row, before its values are set.
        If Grid.Rows(e.RowIndex).Cells(0).Value Is Nothing Then Exit Sub
        ' Makes keyboard navigation update the selection the same way a click does.
        Grid_CellContentClick(sender, e)
    End Sub

    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        ' Enter accepts the current row, just like the Accept button.
        If e.KeyCode = Keys.Enter And Grid.Focused Then cmdAceptar_Click(sender, e)
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        ' Cancel clears the selection, so the id reads 0 after the form closes.
        ResetInfo()
        Me.Close()
    End Sub
    Public Sub ResetInfo()
        iId_MaquinariaSel = 0 : sMarca = "" : sModelo = "" : sSerieMaquinaria = "" : sSerieMotorMaquinaria = "" : sSerieTransmisionMaquinaria = "" : sTipoMaquinaria = "" : iEnServicio = 0
    End Sub
End Class
