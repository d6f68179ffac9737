' Lets the user pick one machine that is free for rent. A search by serial fills the grid from SQL
' Server. Entering, clicking or double-clicking a row copies that row's values into the selection
' variables this form writes: iId_MaquinariaSel, sMarca and the rest. Accept closes the form and
' keeps the selection, but first asks for supervisor approval when that is required and the
' machine is in service. Cancel clears the selection through ResetInfo. RellenaGrid must fill the
' grid before any row can be selected, and the selection follows the last row entered.
Imports System.Data.SqlClient
Public Class frmSelMaquinariaRenta

    Private Sub frmSelMaquinariaRenta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Clearing the filter and rows leaves the form empty if it is shown again.
        txtFiltro.Text = ""
        Grid.Rows.Clear()
    End Sub

    Private Sub frmSelMaquinariaRenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormateaGrid()
        txtFiltro.Focus()


    End Sub

    Private Sub frmSelMaquinariaRenta_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' The grid takes the height left below the options frame, minus a 40-pixel margin; any
        ' error raised by the resize is ignored.
        Grid.Height = Me.Height - FrameOpciones.Height - 40
    End Sub

    Private Sub FormateaGrid()

        ' Column 0 holds the owner label and is centred.
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    Private Sub cmdRefrescar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click

        RellenaGrid()

    End Sub

    Private Sub RellenaGrid()
        Dim Barra1 As Integer
        On Error GoTo Errores

        Dim SqlStr As String = ""
        ' The owner label depends on the client id: '000001' gets the first label, and every other
        ' machine gets the second.
        SqlStr &= " Select  CASE WHEN M1.Id_Cliente ='000001' THEN 'FENMEMEX' ELSE 'SOLNETOR' END Propietario ,M1.Id_Maquinaria, "
        SqlStr &= " M1.Serie,COALESCE(M1.SerieMotor,'') AS SerieMotor,COALESCE(M1.SerieTransmision,'') AS  SerieTransmision , "
        SqlStr &= " M3.Modelo,                "
        SqlStr &= " M4.TipoMaquinaria,        "
        SqlStr &= " M2.Marca ,                  "
        ' EnServicio counts this machine's reception records in SERVICIO status that are not yet
        ' authorized for invoicing; a value above zero marks the machine as in service.
        SqlStr &= " (Select COUNT(id_maquinaria) from RecepcionMaquinaria where Estatus='SERVICIO' and AutorizaFactura =0 "
        SqlStr &= " AND Id_Maquinaria = M1.Id_Maquinaria "
        SqlStr &= " ) AS EnServicio "
        SqlStr &= " From  Maquinaria M1       "
        SqlStr &= " inner join Marcas M2 on M1.id_marca                       =   M2.id_marca         "
        SqlStr &= " inner join ModeloMaquinaria M3 on M1.Id_Modelo            =   M3.Id_Modelo        "
        SqlStr &= " inner join TipoMaquinaria   M4 on M3.Id_TipoMaquinaria    =   M4.Id_TipoMaquinaria"
        ' Only active machines that are owned or belong to client '000001', and that are not
        ' already in a rental with EN RENTA or CAPTURA status, are listed.
        SqlStr &= " Where M1.id_Maquinaria <> 0        "
        SqlStr &= " AND M1.Estatus=1"

        SqlStr &= " And (M1.Es_Propia = 1"
        SqlStr &= " oR M1.Id_Cliente = '000001' ) "

        SqlStr &= " And  m1.id_maquinaria not in                                                  "
        SqlStr &= " (Select id_maquinaria from RentaMaquinaria where Estatus in('EN RENTA','CAPTURA'))      "

        ' The filter is passed as a parameter and matched anywhere in the serial, so "A12" finds
        ' "XA123". A blank or whitespace-only filter adds no condition and lists every eligible
        ' machine.
        If Trim(txtFiltro.Text) <> "" Then
            SqlStr &= " And Serie Like ('%' + @Filtro + '%')                             "
        End If
        SqlStr &= " Order By M1.id_maquinaria                                                         "


        Grid.Rows.Clear()

        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        Barra.Value = 0
        ' Conexiones.Glb_cnnServer must already be open; otherwise ExecuteReader raises and the
        ' Errores handler shows the message.
        Dim Cmd As New SqlCommand(SqlStr, Conexiones.Glb_cnnServer)
        If Trim(txtFiltro.Text) <> "" Then
            Cmd.Parameters.AddWithValue("@Filtro", Trim(txtFiltro.Text))
        End If
        Dim LectorSQL As SqlDataReader = Cmd.ExecuteReader()
        If LectorSQL.HasRows Then
            Me.Cursor = Cursors.WaitCursor
            Do Until LectorSQL.Read = False
                ' The value order here must match the grid's column order, because
                ' Grid_CellContentClick reads cells 1 to 4 by index.
                Grid.Rows.Add(Trim(LectorSQL("Propietario")),
                                    Convert.ToInt32(LectorSQL("Id_Maquinaria")),
                                    Trim(LectorSQL("Marca")),
                                    Trim(LectorSQL("Modelo")),
                                    Trim(LectorSQL("TipoMaquinaria")),
                                    Trim(LectorSQL("Serie")),
                                    Trim(LectorSQL("SerieMotor")),
                                    Trim(LectorSQL("SerieTransmision")),
                                    LectorSQL("EnServicio")
                             )

                Barra1 = Barra1 + 1
                ' Maximum is kept one above Value so the assignment never exceeds it: after 3
                ' rows, Maximum is 4 and Value is 3.
                Barra.Maximum = Barra1 + 1
                Barra.Value = Barra1
                ' Machines in service get a green row and the others a near-white one; cell 0 then
                ' gets its own colour according to the owner.
                If LectorSQL("EnServicio") > 0 Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue
                Else
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.WhiteSmoke
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
                End If

                If UCase(Trim(LectorSQL("Propietario"))) = "SOLNETOR" Then
                    Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                    Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.ForeColor = Color.OrangeRed
                Else
                    Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                    Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.ForeColor = Color.DarkBlue

                End If
            Loop
        End If

        ' Barra1 equals the number of rows read, so the title shows how many machines matched,
        ' including 0 when nothing did.
        Me.Text = Barra1 & " Maquinas Encontradas"
        Me.Cursor = Cursors.Default
        LectorSQL.Close()
        LectorSQL = Nothing
        Cmd = Nothing

        ' Under Mono the first cell was entered before its values were set: the current row is taken now.
        If Grid.CurrentCell IsNot Nothing Then Grid_CellContentClick(Grid, Nothing)
        Grid.Focus()

        Exit Sub
Errores:
        Me.Cursor = Cursors.Default
        ' The reader can still be open if the error came from inside the loop, so it is closed
        ' here to let the connection run the next command.
        If LectorSQL IsNot Nothing Then LectorSQL.Close()
        LectorSQL = Nothing
        Cmd = Nothing

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
        Exit Sub
    End Sub
    Private Sub cmdRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        RellenaGrid()

    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

        If Grid.Rows.Count >= 1 Then
            ' Every value comes from the current cell's row rather than from e, so this also works
            ' when called with Nothing, as RellenaGrid does.
            iId_MaquinariaSel = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(1).Value.ToString)
            sMarca = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(2).Value.ToString)
            sModelo = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(3).Value.ToString)
            sSerieMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSerie").Value.ToString)
            sSerieMotorMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSerieMotor").Value.ToString)
            sSerieTransmisionMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSerieTransmision").Value.ToString)
            sTipoMaquinaria = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(4).Value.ToString)
            iEnServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColEnServicio").Value

            Me.Text = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(1).Value.ToString) & " - " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(2).Value.ToString)
        Else
            ' With no rows, the selection falls back to zero and blanks.
            iId_MaquinariaSel = 0
            sMarca = ""
            sModelo = ""
            sSerieMaquinaria = ""
            sTipoMaquinaria = ""
            iEnServicio = 0
        End If

    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        ' The supervisor check applies only when txtValidaEstatus holds "SI" and the selected
        ' machine has open service records.
        If txtValidaEstatus.Text = "SI" Then
            If iEnServicio > 0 Then
                frmSupervisor.txtPermisoAutorizacion.Text = "AGREGA_MAQ_EN_SERVICIO"
                frmSupervisor.ShowDialog()

                ' Any value of Supervisor other than "SI" after the dialog closes cancels the
                ' accept, and the form stays open.
                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ,Verifiquelo con su Administrador", vbCritical, "Permiso Denegado")
                    Exit Sub
                End If

                ' Setting it back to "NO" makes the approval cover only this one acceptance.
                Supervisor = "NO"


            End If
        End If


        ' The form closes without calling ResetInfo, so the selection variables stay set after it
        ' closes.
        Me.Close()

    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick

        ' A double-click accepts the row that the preceding click already selected.
        cmdAceptar_Click(sender, e)

    End Sub

    Private Sub Grid_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellEnter

        ' Mono enters the first cell while Rows.Add is still adding the row, before its values are set.
        If Grid.Rows(e.RowIndex).Cells(1).Value Is Nothing Then Exit Sub
        Grid_CellContentClick(sender, e)

    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown

        ' Enter pressed in the grid accepts the current row by the same path as the Accept button.
        If e.KeyCode = Keys.Enter And Grid.Focused = True Then
            cmdAceptar_Click(sender, e)
        End If

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click


        ' The selection is cleared before closing, so a cancelled pick leaves no machine chosen.
        ResetInfo()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets every selection variable back to zero or empty. Because it is Public, it can also be
    ''' called from outside the form.
    ''' </summary>
    Public Sub ResetInfo()
        iId_MaquinariaSel = 0
        sMarca = ""
        sModelo = ""
        sSerieMaquinaria = ""
        sSerieMotorMaquinaria = ""
        sSerieTransmisionMaquinaria = ""
        sTipoMaquinaria = ""
        iEnServicio = 0
    End Sub

End Class
