''' <summary>
''' Lets the user pick one active case from a grid and leaves the choice in shared variables that
''' the grid's cell handlers set. On load the grid columns are formatted and two employee combos are
''' filled. If a client id is already present, RellenaGrid queries the database, then fills and
''' colors the rows. Clicking or entering a cell copies that row's folio, subject, date,
''' responsible, workshop movement, mechanic and MO order into those variables. Accept, Enter or
''' double-click then only closes the form, while Cancel clears the variables first.
''' </summary>
Public Class frmSelCasoServicio

    ''' <summary>
    ''' Order matters here: the combos and the case type are set after the first fill. So that fill
    ''' sees whatever text cmbTipoCaso held before it becomes SERVICIO, which only matters when
    ''' txtCaso already has a number.
    ''' </summary>
    Private Sub frmSelCasoServicio_Load(sender As Object, e As EventArgs) Handles Me.Load

        FormateaGrid()

        CargaEmpleados(CboResponsable, True, "", "")
        CargaEmpleados(CboGenero, True, "", "")

        ' Without a client id the grid stays empty until Refresh, and that refresh then lists
        ' active cases of every client.
        If txtId_Cliente.Text.Trim.Length > 0 Then
            RellenaGrid()
        End If

        CboResponsable.SelectedValue = 0
        CboGenero.SelectedValue = 0
        cmbTipoCaso.Text = "SERVICIO"

    End Sub
    Private Sub frmSelCasoServicio_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any error from the height assignment is ignored, so a resize never shows an error.
        On Error Resume Next
        ' The grid takes the height left below the options frame, minus 40 pixels; a 600-pixel
        ' form with a 120-pixel frame gives a 440-pixel grid.
        Grid.Height = Me.Height - FrameOpciones.Height - 40
    End Sub
    ''' <summary>
    ''' Only these six columns are centered; the rest keep the designer's alignment. Each name must
    ''' match a designer column, or the indexer returns Nothing and the line throws.
    ''' </summary>
    Private Sub FormateaGrid()

        Grid.Columns("ColFolio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColPrioridad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColTipo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    ''' <summary>
    ''' Counts the active cases of the client in txtId_Cliente using the same folio, type and
    ''' service-folio filters, and returns the COUNT(*) value. If anything fails, it returns 0 after
    ''' showing the error text.
    ''' </summary>
    Private Function CuentaRegistros() As Integer

        On Error GoTo L0
        Dim osCmd As SqlClient.SqlCommand
        Dim sSql As String

        sSql = ""
        sSql = sSql & " Select Count(*) As Registros  "
        sSql = sSql & " From Clientes C, CrmCasos Casos       "
        sSql = sSql & " Where Casos.Id_Cliente = C.id_Cliente "
        sSql = sSql & " And Casos.id_Cliente = @Id_Cliente And Casos.EstatusCaso ='ACTIVO' "
        If txtCaso.Text.Trim.Length > 0 Then
            sSql = sSql & " And Casos.FolioCaso = @FolioCaso"
        End If

        sSql = sSql & "  and Casos.TipoCaso=@TipoCaso "

        ' Checked selects cases with no service folio (Id_FolioServicio = 0); unchecked selects
        ' only cases linked to one.
        If chkOptCasos.Checked = True Then
            sSql = sSql & " and Casos.Id_FolioServicio=0"
        Else
            sSql = sSql & " and Casos.Id_FolioServicio<>0"
        End If

        ' Glb_cnnServer is shared and must already be open, because ExecuteScalar does not open
        ' it.
        osCmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        osCmd.Parameters.AddWithValue("@Id_Cliente", Trim(txtId_Cliente.Text))
        If txtCaso.Text.Trim.Length > 0 Then
            osCmd.Parameters.AddWithValue("@FolioCaso", txtCaso.Text)
        End If
        osCmd.Parameters.AddWithValue("@TipoCaso", cmbTipoCaso.Text.Trim)
        ' The Object returned by ExecuteScalar is converted to Integer on assignment.
        CuentaRegistros = osCmd.ExecuteScalar
        osCmd = Nothing
        Exit Function

L0:
        CuentaRegistros = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (CuentaRegistros)")
    End Function

    ''' <summary>
    ''' Rebuilds the grid from scratch, one row per matching active case, with the newest case
    ''' numbers first. Any failure, from the query or from reading a column, jumps to L12.
    ''' </summary>
    Private Sub RellenaGrid()

        On Error GoTo L12
        Dim olRs As SqlClient.SqlDataReader
        Dim osCmd As SqlClient.SqlCommand
        Dim sSql As String
        Dim nReg As Integer

        sSql = ""
        sSql = sSql & " Select Casos.Caso, "
        sSql = sSql & " ServicioTaller,   "
        sSql = sSql & " FechaCreacion,    "
        sSql = sSql & " Casos.id_Cliente, "
        sSql = sSql & " C.Nombre As NomCliente,   "
        sSql = sSql & " TipoCaso, Descripcion,    "
        sSql = sSql & " EstatusCaso,              "
        sSql = sSql & " id_FolioServicio,         "
        sSql = sSql & " Prioridad,        "
        sSql = sSql & " Casos.Genera,     "
        sSql = sSql & " AsignadoA, "
        ' The responsible user, the generating user and the mechanic come from correlated
        ' subqueries that default to '', so the Trim calls below always get text when no match
        ' exists.
        sSql = sSql & " coalesce(( Select nombre  From Gob_Usuarios N where N.id=Casos.asignadoa),'') As UsuarioResponsable, "
        sSql = sSql & " coalesce(( Select nombre  From Nom_Empleados N where N.ID_EMPLEADO=Casos.id_mecanicoresponsable),'') As MecanicoResponsable, "
        sSql = sSql & " Id_MecanicoResponsable ,"
        sSql = sSql & " Casos.Fum, "
        sSql = sSql & " Casos.id_Usuario, "
        sSql = sSql & " Casos.ChecaVence, "
        sSql = sSql & " Casos.FechaVence, "
        sSql = sSql & " Coalesce((Select Nombre From Gob_Usuarios N where N.id = Casos.genera),'') As UsuarioGenera,   "
        ' SQL Server raises an error if more than one MO order has the same movement, since this
        ' subquery must yield at most one value.
        sSql = sSql & " Coalesce((Select Pedido From PedidosTaller P where P.Movimiento= Casos.ServicioTaller and P.Tipo='MO'),'') As PedidoMO"
        sSql = sSql & " From Clientes C, Casos "
        sSql = sSql & " Where Casos.Id_Cliente = C.id_Cliente "
        ' Without a client id the client filter and its parameter are both left out, so the two
        ' checks must stay in step.
        If txtId_Cliente.Text.Trim.Length > 0 Then
            sSql = sSql & " And Casos.id_Cliente = @Id_Cliente "
        End If
        sSql = sSql & " And Casos.EstatusCaso ='ACTIVO' "
        If txtCaso.Text.Trim.Length > 0 Then
            ' With type "SERVICIO TALLER" the number is matched against the service folio; with any
            ' other type it is matched against the case number.
            If cmbTipoCaso.Text <> "SERVICIO TALLER" Then
                sSql = sSql & " And Casos.caso = @Caso"
            Else
                sSql = sSql & " And Casos.Id_FolioServicio = @Caso"
            End If
        End If
        ' Same service-folio switch as in CuentaRegistros.
        If chkOptCasos.Checked = True Then
            sSql = sSql & " and Casos.Id_FolioServicio=0"
        Else
            sSql = sSql & " and Casos.Id_FolioServicio<>0"
        End If

        sSql = sSql & " Order By casos.Caso Desc    "

        ' The grid is cleared before the query runs, so a failed query leaves it empty rather than
        ' showing stale rows.
        Grid.Rows.Clear()
        Barra.Value = 0

        osCmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        If txtId_Cliente.Text.Trim.Length > 0 Then
            osCmd.Parameters.AddWithValue("@Id_Cliente", Trim(txtId_Cliente.Text))
        End If
        If txtCaso.Text.Trim.Length > 0 Then
            ' The presence check trims the text, but @Caso is bound to the untrimmed text.
            osCmd.Parameters.AddWithValue("@Caso", txtCaso.Text)
        End If
        olRs = osCmd.ExecuteReader()

        If olRs.HasRows Then
            Do While olRs.Read()

                ' The 14 values fill columns by position, so the designer's column order must
                ' match this array. Dates are shown as day/month/year, and Fum also shows the
                ' 24-hour time.
                Grid.Rows.Add(New Object() {Trim(olRs("Caso")), Trim(olRs("ServicioTaller")), Trim(olRs("Prioridad")),
                                            Format(olRs("FechaCreacion"), "dd/MM/yyyy"),
                                            Trim(olRs("TipoCaso")), UCase(Trim(olRs("Descripcion"))),
                                            Trim(olRs("EstatusCaso")), Trim(olRs("UsuarioResponsable")),
                                            Trim(olRs("UsuarioGenera")), Trim(olRs("MecanicoResponsable")),
                                            Trim(olRs("PedidoMO")),
                                            Format(olRs("fum"), "dd/MM/yyyy HH:mm:ss"), olRs("Genera"), olRs("Id_MecanicoResponsable")})

                ' Each Select styles only the row just added, found as Rows.Count - 1. A type not
                ' listed keeps the default cell style.
                Select Case Trim(olRs("TipoCaso"))
                    Case "SERVICIO TALLER"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Orange
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "SERVICIO CAMPO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Khaki
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "PROBLEMA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Coral
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "INFORMACION"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.SteelBlue
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                End Select

                ' Priorities other than ALTA, NORMAL and BAJA keep the default style.
                Select Case Trim(olRs("Prioridad"))
                    Case "ALTA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Red
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                    Case "NORMAL"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Gold
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                    Case "BAJA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Silver
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                End Select

                ' Status is compared in upper case, and any unlisted status gets the same white
                ' and black as FINALIZADO.
                Select Case Trim(UCase(olRs("EstatusCaso")))
                    Case "CANCELADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Maroon
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                    Case "ACTIVO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.DarkGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                    Case "DETENIDO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Yellow
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                    Case "FINALIZADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                    Case Else
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                End Select

                ' The bar stops at its Maximum while the count keeps going. With Maximum 100 and
                ' 250 rows, the bar ends at 100 and the title reads 250.
                nReg += 1
                If nReg <= Barra.Maximum Then
                    Barra.Value = nReg
                End If
            Loop
        End If

        ' With no rows the title reports 0, since nReg starts at 0.
        Me.Text = nReg & " Registros Encontradas"

        olRs.Close()
        olRs = Nothing
        osCmd = Nothing
        Exit Sub

L12:
        ' The reader is Nothing when the error came before ExecuteReader, so it is closed only if
        ' it exists.
        If olRs IsNot Nothing Then olRs.Close()
        olRs = Nothing
        osCmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")

    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs)
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Values are read from CurrentCell's row, not from e.RowIndex. ColFecha is stored as it is,
    ''' while the other cells go through ToString, so the numeric variables receive converted text.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If Grid.Rows.Count > 0 Then

            ' The title becomes the folio and the subject joined by " - ".
            Me.Text = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString) & " - " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColAsunto").Value.ToString)

            nCasoServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString
            sAsuntoCasoServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColAsunto").Value.ToString
            sFechaCasoServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFecha").Value
            sResponsableCasoServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColAsignadoA").Value.ToString
            nMovimientoServicio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColServicioTaller").Value.ToString
            nId_MecanicoResponsable = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColIdMecanico").Value.ToString
            sMecanicoResponsable = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMecanico").Value.ToString
            sPedidoTallerMO = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColPedidoMO").Value.ToString

        Else
            ' An empty grid resets every shared value, so no earlier selection survives.
            nCasoServicio = 0
            sAsuntoCasoServicio = ""
            sFechaCasoServicio = ""
            sResponsableCasoServicio = ""
            nMovimientoServicio = ""
            nId_MecanicoResponsable = 0
            sMecanicoResponsable = ""
            sPedidoTallerMO = ""
        End If

    End Sub

    ''' <summary>
    ''' Closing is all that Accept does; the shared variables still hold the row copied by the last
    ''' cell click or cell enter.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Grid_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        cmdAceptar_Click(sender, e)
    End Sub

    Private Sub Grid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' Mono enters the first cell while Rows.Add is still adding the row, before its values are set.
        If Grid.Rows(e.RowIndex).Cells("ColFolio").Value Is Nothing Then Exit Sub
        ' Entering a cell, including by arrow keys, goes through the same copy, so keyboard moves
        ' also change the selection.
        Grid_CellContentClick(sender, e)
    End Sub

    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        ' Enter accepts only while the grid itself has focus.
        If e.KeyCode = Keys.Enter And Grid.Focused = True Then
            cmdAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        ' Cancel clears every value that the cell handler sets, so closing this way leaves no
        ' selection.
        nCasoServicio = 0
        sAsuntoCasoServicio = ""
        sFechaCasoServicio = ""
        sResponsableCasoServicio = ""
        nMovimientoServicio = ""
        nId_MecanicoResponsable = 0
        sMecanicoResponsable = ""
        sPedidoTallerMO = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Re-runs the query with whatever filters are currently on the form.
    ''' </summary>
    Private Sub cmdRefrescar_Click_1(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' The button path into the same close used by double-click and Enter.
    ''' </summary>
    Private Sub cmdAceptar_Click_1(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        cmdAceptar_Click(sender, e)
    End Sub
End Class
