' Lists machinery inspection check-list records in a grid and opens, deletes or prints them.
' RellenaGrid builds a parameterized SQL query from whichever filters are filled in, then loads
' Grid and ends it with a yellow blank row. The new, modify, consult and delete handlers read
' Serie and Folio from the current row and reject that blank row because its folio is empty. The
' detail form FrmInspeccionMaquinaria receives its mode through txtAccion: 1 for new, 2 for modify
' and 3 for consult. The Shared fields are held by the class, not by each open instance of the
' form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Public Class FrmAbcInspeccionMaquinaria
    ''' <summary>
    ''' Set to 4 when a delete starts and back to 0 in CmdSalir_Click. Because it is Shared, every
    ''' instance of this form sees the same value.
    ''' </summary>
    Shared Accion As Integer
    ''' <summary>
    ''' Filled from the selected row during a delete, then used in the confirmation caption and in
    ''' the window title afterwards.
    ''' </summary>
    Shared Id_Maquinaria As Integer

    ''' <summary>
    ''' Runs from Load before any rows are added. It centers the two id columns and sets one font
    ''' for all cells.
    ''' </summary>
    Private Sub FormateaGrid()
        Grid.Columns("ColId_Maquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColId_Cliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Turns on every action button except Salir as a group; DesActivaAcciones below is its mirror.
    ''' </summary>
    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True

        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False

        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub

    ''' <summary>
    ''' Shared flag that is 0 while Load runs and becomes 1 once Load has finished.
    ''' </summary>
    Shared iChange As Integer

    Private Sub FrmAbcInspeccionMaquinaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0
        FormateaGrid()

        ' Brands and types must be loaded first, because the model list is filtered by their
        ' SelectedValue.
        CargaMarcasMaquinaria(CboMarcaFiltro, True)
        CargaTiposMaquinaria(CboTipoMaquinariaFiltro, True)
        CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)

        Dim dtc As New DataTable("Temp")
        dtc.Columns.Add("Id", GetType(Int32))
        dtc.Columns.Add("Clasificaicon", GetType(String))
        dtc.Rows.Add(1, "NUEVA")
        dtc.Rows.Add(2, "USADA")

        ' dtf holds the same entries as dtc plus a leading 0 = TODAS entry.
        Dim dtf As New DataTable("Temp")
        dtf.Columns.Add("Id", GetType(Int32))
        dtf.Columns.Add("Clasificaicon", GetType(String))
        dtf.Rows.Add(0, "TODAS")
        dtf.Rows.Add(1, "NUEVA")
        dtf.Rows.Add(2, "USADA")
        iChange = 1

    End Sub

    Private Sub FrmAbcInspeccionMaquinaria_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Any error raised while resizing is ignored so that resizing never interrupts the user.
        On Error Resume Next

        ' Example: with a form height of 600 and FrameOpciones at 100, SSTab becomes 460; with
        ' FrameConsultas at 120, Grid becomes 300.
        SSTab.Height = (Me.Height - FrameOpciones.Height - 40)
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from the database, using whatever filters are currently set; the
    ''' refresh and delete actions call it.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim Qy As String
        Dim Parametros As New List(Of SqlParameter)

        Qy = ""

        Qy = Qy & " SELECT F.Serie ,F.Folio,I.Fecha,C.Id_Cliente,C.nombre as Cliente, M.Id_Maquinaria,Ma.Marca,T.TipoMaquinaria,Mo.Modelo ,M.Serie as SerieChasis,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision ,"
        ' The responsible person is looked up through a subquery on the employee stored in the
        ' folio record, not through a join.
        Qy = Qy & " (Select  E.NOMBRE  FROM Nom_Empleados  E WHERE E.ID_EMPLEADO = F.Id_Empleado ) AS Responsable ,"
        Qy = Qy & " Coalesce(I.Id_Usuario,'') as Id_Usuario,I.Fum"
        Qy = Qy & " FROM Folios_InspeccionMAQ F "
        Qy = Qy & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        Qy = Qy & " Inner Join Maquinaria M on M.Id_Maquinaria =I.Id_Maquinaria "
        Qy = Qy & " Inner Join Marcas Ma on Ma.Id_Marca =M.Id_Marca "
        Qy = Qy & " Inner Join ModeloMaquinaria Mo on Mo.Id_Modelo =M.Id_Modelo "
        Qy = Qy & " Inner Join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria "
        Qy = Qy & " inner join clientes C on M.Id_cliente =C.id_cliente "
        ' This condition is always true for real machines, so every optional filter below can
        ' simply start with "And".
        Qy = Qy & " Where M.Id_Maquinaria <> 0                                            "

        ' A filter is added only when its box is not blank, and its value is always sent as a
        ' SqlParameter rather than joined into the SQL text.
        If Trim(TxtIdMaquinariaFiltro.Text) <> "" Then
            Qy = Qy & " And M.id_Maquinaria  = @IdMaquinaria "
            Parametros.Add(New SqlParameter("@IdMaquinaria", Trim(TxtIdMaquinariaFiltro.Text)))
        End If


        If Trim(txtId_ClienteFiltro.Text) <> "" Then
            Qy = Qy & " And M.id_cliente  = @IdCliente      "
            Parametros.Add(New SqlParameter("@IdCliente", Trim(txtId_ClienteFiltro.Text)))
        End If


        If Trim(TxtSerieFiltro.Text) <> "" Then
            ' The match is a substring search: "AB1" matches any chassis serial that contains AB1
            ' anywhere in it.
            Qy = Qy & " And M.Serie       Like('%' + @SerieFiltro + '%')     "
            Parametros.Add(New SqlParameter("@SerieFiltro", Trim(TxtSerieFiltro.Text)))
        End If

        ' The brand filter is dropped when the selected value is 0, given as either a number or a
        ' string, or when the combo text is blank.
        If (CboMarcaFiltro.SelectedValue <> "0") And (CboMarcaFiltro.SelectedValue <> 0) And (Trim(CboMarcaFiltro.Text) <> "") Then
            Qy = Qy & " And M.id_marca    = @IdMarca"
            Parametros.Add(New SqlParameter("@IdMarca", CboMarcaFiltro.SelectedValue))
        End If

        If Trim(CboTipoMaquinariaFiltro.Text) <> "TODOS" And Trim(CboTipoMaquinariaFiltro.Text) <> "TODAS" And Trim(CboTipoMaquinariaFiltro.Text) <> "" Then
            Qy = Qy & " And T.id_TipoMaquinaria = @IdTipoMaquinaria"
            Parametros.Add(New SqlParameter("@IdTipoMaquinaria", CboTipoMaquinariaFiltro.SelectedValue))
        End If

        If Trim(CboModeloFiltro.Text) <> "TODOS" And Trim(CboModeloFiltro.Text) <> "TODAS" And Trim(CboModeloFiltro.Text) <> "" Then
            Qy = Qy & " And M.id_modelo = @IdModelo"
            Parametros.Add(New SqlParameter("@IdModelo", CboModeloFiltro.SelectedValue))
        End If

        If Len(Trim(txtSerie.Text)) <> 0 Then
            Qy = Qy & " And I.Serie= @SerieInspeccion"
            Parametros.Add(New SqlParameter("@SerieInspeccion", Trim(txtSerie.Text)))
        End If

        If Len(Trim(txtFolio.Text)) <> 0 Then
            Qy = Qy & " And I.Folio = @Folio"
            ' Unlike the other text filters, the folio is passed as typed, without trimming.
            Parametros.Add(New SqlParameter("@Folio", txtFolio.Text))
        End If

        Qy = Qy & " Order By I.Fecha"

        Dim Cmd As SqlClient.SqlCommand
        Dim DataReader As SqlClient.SqlDataReader
        Dim i As Integer

        ' Runs on the shared connection Glb_cnnServer, which must already be open when this is
        ' called.
        Cmd = New SqlCommand(Qy, Glb_cnnServer)
        Cmd.Parameters.AddRange(Parametros.ToArray())
        DataReader = Cmd.ExecuteReader
        i = 0
        Barra.Value = 0

        Me.Cursor = Cursors.WaitCursor


        ' The grid is cleared only after the query has succeeded. If ExecuteReader fails, the
        ' previous rows stay on screen.
        Grid.Rows.Clear()

        If DataReader.HasRows Then
            While DataReader.Read
                ' The 14 values fill the columns in designer order, so they must stay in that
                ' order. ColComentarios is left empty. In the Fum format, "HH" is the 24-hour
                ' hour.
                Grid.Rows.Add(Trim(DataReader("Serie")), DataReader("Folio"), Format(DataReader("Fecha"), "dd/MM/yyyy"), Trim(DataReader("Id_Cliente")), Trim(DataReader("Cliente")), Convert.ToInt32(DataReader("Id_Maquinaria")), Trim(DataReader("Marca")), Trim(DataReader("TipoMaquinaria")), Trim(DataReader("Modelo")), Trim(DataReader("SerieChasis")), Trim(DataReader("SerieMotor")), Trim(DataReader("SerieTransmision")), Format(DataReader("fum"), "dd/MM/yyyy HH:mm:ss"), Trim(DataReader("Id_Usuario")))
                i = i + 1
                ' Maximum grows together with Value, so the progress bar is always full after each
                ' row.
                Barra.Maximum = i
                Barra.Value = Barra.Value + 1
            End While
        End If
        ' The blank row is appended even when the query finds nothing. Its 14 empty cells match
        ' the column count.
        Grid.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", "")
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        ' i counts only the database rows, so the title excludes the yellow row.
        Me.Text = My.Application.Info.ProductName & " (" & i & ") " & "Registros Encontrados "
        Me.Cursor = Cursors.Default
        DataReader.Close()
        DataReader = Nothing
        Cmd = Nothing

        Exit Sub
L0:
        ' An error can occur before the reader exists, so the reader is closed only if it was
        ' opened and is still open.
        If DataReader IsNot Nothing AndAlso Not DataReader.IsClosed Then DataReader.Close()
        DataReader = Nothing
        Cmd = Nothing

        Me.Cursor = Cursors.Default
        ' Filling the bar marks the load as finished even when it failed part way through.
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
        Exit Sub
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Uses the default instance of the detail form rather than a new one, and does not dispose it
    ''' afterwards. Mode 1 means new.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        FrmInspeccionMaquinaria.lbl_Origen.Text = ""
        FrmInspeccionMaquinaria.lblMovimientoOrigen.Text = ""
        FrmInspeccionMaquinaria.txtFolio.Text = ""
        FrmInspeccionMaquinaria.txtNomCliente.Text = ""
        FrmInspeccionMaquinaria.txtTipoMaquinaria.Text = ""
        FrmInspeccionMaquinaria.txtMarca.Text = ""
        FrmInspeccionMaquinaria.txtModelo.Text = ""
        FrmInspeccionMaquinaria.txtSerieChasis.Text = ""
        FrmInspeccionMaquinaria.txtSerieMotor.Text = ""
        FrmInspeccionMaquinaria.txtSerieTransmision.Text = ""
        FrmInspeccionMaquinaria.TxtId_Maquinaria.Text = ""
        FrmInspeccionMaquinaria.lblTipo.Text = ""
        FrmInspeccionMaquinaria.txtAccion.Text = 1

        frm_Modal(FrmInspeccionMaquinaria, True)
    End Sub

    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        ' The trailing yellow row has an empty folio, so it is rejected here as well.
        If Grid.Rows.Count < 1 OrElse Trim(Convert.ToString(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value)) = "" Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Dim Serie As String
        Dim Folio As Integer

        ' Serie and Folio identify the inspection; the detail form loads everything else from
        ' them.
        Serie = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSeriechk").Value.ToString()
        ' Folio is an Integer, so the cell text is converted implicitly here.
        Folio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value.ToString()

        Dim FormInspeccionMaquinaria As FrmInspeccionMaquinaria

        ' A new detail form is created for each use and disposed once the modal call returns. Mode
        ' 2 means modify.
        FormInspeccionMaquinaria = New FrmInspeccionMaquinaria
        FormInspeccionMaquinaria.lbl_Origen.Text = ""
        FormInspeccionMaquinaria.lblMovimientoOrigen.Text = ""
        FormInspeccionMaquinaria.txtSerie.Text = Serie
        FormInspeccionMaquinaria.txtFolio.Text = Folio
        FormInspeccionMaquinaria.txtNomCliente.Text = ""
        FormInspeccionMaquinaria.txtTipoMaquinaria.Text = ""
        FormInspeccionMaquinaria.txtMarca.Text = ""
        FormInspeccionMaquinaria.txtModelo.Text = ""
        FormInspeccionMaquinaria.txtSerieChasis.Text = ""
        FormInspeccionMaquinaria.txtSerieMotor.Text = ""
        FormInspeccionMaquinaria.txtSerieTransmision.Text = ""
        FormInspeccionMaquinaria.TxtId_Maquinaria.Text = ""
        FormInspeccionMaquinaria.lblTipo.Text = ""
        FormInspeccionMaquinaria.txtAccion.Text = 2
        frm_Modal(FormInspeccionMaquinaria, True)

        FormInspeccionMaquinaria.Dispose()
        FormInspeccionMaquinaria = Nothing

    End Sub

    ''' <summary>
    ''' After the picker closes, the selected client id is read from the global Glb_IdCliente. Any
    ''' error in this sequence is ignored.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next

        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        ' The name is fetched with TraeCliente and shown with a leading space.
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        CmdRefrescar.Focus()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        ' Clears the shared action code before the form is disposed.
        Accion = 0
        Me.Dispose()
    End Sub

    Private Sub txtId_ClienteFiltro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtId_ClienteFiltro.LostFocus
        On Error Resume Next

        ' A non-blank id shows the client's name. A blank or whitespace-only id clears both boxes,
        ' so that no stray spaces remain.
        If txtId_ClienteFiltro.Text.Trim().Length > 0 Then
            txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))

        Else
            txtId_ClienteFiltro.Text = ""
            txtClienteFiltro.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as CmdModificar_Click, except that the detail form opens in mode 3
    ''' (consult).
    ''' </summary>
    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click
        If Grid.Rows.Count < 1 OrElse Trim(Convert.ToString(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value)) = "" Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Dim Serie As String
        Dim Folio As Integer

        Serie = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSeriechk").Value.ToString()
        Folio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value.ToString()

        Dim FormInspeccionMaquinaria As FrmInspeccionMaquinaria

        FormInspeccionMaquinaria = New FrmInspeccionMaquinaria
        FormInspeccionMaquinaria.lbl_Origen.Text = ""
        FormInspeccionMaquinaria.lblMovimientoOrigen.Text = ""
        FormInspeccionMaquinaria.txtSerie.Text = Serie
        FormInspeccionMaquinaria.txtFolio.Text = Folio
        FormInspeccionMaquinaria.txtNomCliente.Text = ""
        FormInspeccionMaquinaria.txtTipoMaquinaria.Text = ""
        FormInspeccionMaquinaria.txtMarca.Text = ""
        FormInspeccionMaquinaria.txtModelo.Text = ""
        FormInspeccionMaquinaria.txtSerieChasis.Text = ""
        FormInspeccionMaquinaria.txtSerieMotor.Text = ""
        FormInspeccionMaquinaria.txtSerieTransmision.Text = ""
        FormInspeccionMaquinaria.TxtId_Maquinaria.Text = ""
        FormInspeccionMaquinaria.lblTipo.Text = ""
        FormInspeccionMaquinaria.txtAccion.Text = 3
        frm_Modal(FormInspeccionMaquinaria, True)

        FormInspeccionMaquinaria.Dispose()
        FormInspeccionMaquinaria = Nothing
    End Sub

    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 OrElse Trim(Convert.ToString(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value)) = "" Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Dim Respuesta As Integer
        ' The action code is set before the confirmation is shown, so it stays 4 even if the user
        ' answers No.
        Accion = 4

        ' Params has three slots. Only the first two are filled, with Serie and Folio.
        Dim Params(2) As Object
        Dim Serie As String
        Dim Folio As Integer


        Serie = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSeriechk").Value.ToString()
        Folio = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value.ToString()
        Id_Maquinaria = Convert.ToInt32(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColId_Maquinaria").Value)

        Respuesta = MsgBox("Desea Eliminar el Registro del Check List " & Serie & " " & Folio & "?", vbQuestion + vbYesNo, "Eliminar el Registro '" & Trim(Id_Maquinaria) & "'")

        ' Answering No leaves the database and the grid untouched.
        If Respuesta = vbNo Then
            Exit Sub
        End If

        Params(0) = Serie
        Params(1) = Folio

        Dim Result(2) As Object
        Result = SP_DeleteInspeccionMaq(Params)
        ' A zero in the first result slot counts as success, and only then is the grid reloaded.
        If Val(Result(0)) = 0 Then
            MsgBox("El Folio  " & Folio & " de Inspeccion de Maquinaria se ha eliminado satisfactoriamente", vbInformation, "Check List Eliminado")
            RellenaGrid()
        Else
            MsgBox("El Registro no se Elimino ", vbExclamation, "Error al intentar eliminar el Check List")
        End If

        ' The title is replaced after both success and failure, which overwrites the record count
        ' set by RellenaGrid.
        Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro Maquinaria" & " ID : " & Trim(Id_Maquinaria) & " )"

    End Sub

    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        GenerarReporte()
    End Sub

    ''' <summary>
    ''' Copies the grid into a DataTable of strings and shows it in a maximized Crystal report
    ''' viewer.
    ''' </summary>
    Private Sub GenerarReporte()
        ' A count of 1 means only the yellow row is present, so at least one data row is required
        ' before a report is made.
        If Grid.Rows.Count > 1 Then
            Dim Qy As String
            ' The report prints the rows of the list as shown; the yellow blank row is left out.
            Dim dtTempCheckList As New DataTable("CheckList")
            For Each Col As DataGridViewColumn In Grid.Columns
                ' Each column in the DataTable is named after its grid column, so the report
                ' fields must use those names.
                dtTempCheckList.Columns.Add(Col.Name, GetType(String))
            Next
            For Each Renglon As DataGridViewRow In Grid.Rows
                ' Rows with a blank serie, such as the yellow row, are left out of the report.
                If Trim(Renglon.Cells("ColSeriechk").Value & "") <> "" Then
                    Dim rowTemp As DataRow = dtTempCheckList.NewRow
                    For Each Col As DataGridViewColumn In Grid.Columns
                        ' Appending "" turns a Nothing cell value into an empty string before it
                        ' is stored.
                        rowTemp(Col.Name) = Renglon.Cells(Col.Index).Value & ""
                    Next
                    dtTempCheckList.Rows.Add(rowTemp)
                End If
            Next
            Dim frm As New FrmReporte
            NombreReporteCrystal = "rptCheckListMaquinaria.rpt"
            ' The .rpt file is loaded from the folder in GlbRutaAccesoReportes. Reporte is a
            ' global report object and is reloaded on every call.
            Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
            Reporte.SetDataSource(dtTempCheckList)
            frm.Visor.ReportSource = Reporte
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
        End If
    End Sub

    Private Function EstableceSqlReporte() As String
        Dim Qy As String
        Qy = ""


        Return Qy
    End Function

    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaMaquinaria.Click
        On Error Resume Next

        If txtId_ClienteFiltro.Text.Trim().Length <= 0 Then
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", MsgBoxStyle.Information, "Atencion")
            txtId_ClienteFiltro.Focus()
        End If

        ' The picker is given the client id from the filter box. The chosen machine is then read
        ' back from the globals iId_MaquinariaSel, sModelo and sSerieMaquinaria.
        frmSelMaquinaria.TxtId_cliente.Text = txtId_ClienteFiltro.Text
        frmSelMaquinaria.ShowDialog()
        TxtIdMaquinariaFiltro.Text = iId_MaquinariaSel
        TxtModelo.Text = sModelo
        TxtNumeroSerie.Text = sSerieMaquinaria
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the model list whenever the type or the brand combo loses focus, so the models shown
    ''' match the current type and brand.
    ''' </summary>
    Private Sub CboTipoMaquinariaFiltro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboTipoMaquinariaFiltro.LostFocus
        CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
    End Sub
    Private Sub CboMarcaFiltro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMarcaFiltro.LostFocus
        CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
    End Sub

    Private Sub TxtIdMaquinariaFiltro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIdMaquinariaFiltro.LostFocus
        ' Non-numeric text is cleared, so the machinery-id filter is dropped instead of being sent
        ' to the query.
        If Not IsNumeric(TxtIdMaquinariaFiltro.Text) Then
            TxtIdMaquinariaFiltro.Text = ""
            Exit Sub
        Else


        End If
    End Sub

    Private Sub FrameConsultas_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameConsultas.Enter

    End Sub

End Class
