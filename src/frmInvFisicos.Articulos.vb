' Handles the article detail of a physical inventory form: editing count and tariff cells in the
' grid, showing totals, switching tabs, refreshing the family filter, and loading counts from a
' text file. BtnBuscatxt puts a chosen path into txtRutatxt. BtnCargaTxt reads that file into the
' shared table dtDetalleInvFisico, recomputes each row's difference and cost, rebinds GridArti and
' calls TotalesInFisico. Tab changes go through only after ResetTABS sets iSelectTab to 1, which
' SSTab_Selecting then clears.
Imports System.IO

Partial Public Class frmInvFisicos
    Inherits System.Windows.Forms.Form

    Private Sub GridArti_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridArti.CellDoubleClick

        ' Editing is allowed only when iEstatusInvFisico is 0 and AccionInvFisico is 2. Header
        ' double-clicks give a row or column index of -1 and are ignored.
        If iEstatusInvFisico = 0 Then
            If GridArti.Rows.Count > 0 And AccionInvFisico = 2 And e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
                ' Only the ExistenciaFisica and Arancel columns are unlocked. The edited cell is
                ' painted black with white text.
                If GridArti.Columns(e.ColumnIndex).Name.Trim.ToUpper = "EXISTENCIAFISICA" Then
                    GridArti.CurrentCell = GridArti.Rows(e.RowIndex).Cells("EXISTENCIAFISICA")
                    GridArti.CurrentCell.ReadOnly = False
                    With GridArti.Rows(e.RowIndex).Cells("ExistenciaFisica")
                        .Style.BackColor = Color.Black
                        .Style.ForeColor = Color.White
                    End With
                End If
                If GridArti.Columns(e.ColumnIndex).Name.Trim.ToUpper = "ARANCEL" Then
                    GridArti.CurrentCell = GridArti.Rows(e.RowIndex).Cells("ARANCEL")
                    GridArti.CurrentCell.ReadOnly = False
                    With GridArti.Rows(e.RowIndex).Cells("ARANCEL")
                        .Style.BackColor = Color.Black
                        .Style.ForeColor = Color.White
                    End With
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Count(Articulo) skips null article codes, while TxtTotRenglones counts every row. With no
    ''' rows, every box is set to 0.
    ''' </summary>
    Public Sub TotalesInFisico()
        If dtDetalleInvFisico.Rows.Count > 0 Then
            TxtTotArticulos.Text = FormatNumber(dtDetalleInvFisico.Compute("count(Articulo)", ""), 0)
            TxtTotRenglones.Text = FormatNumber(dtDetalleInvFisico.Rows.Count, 0)
            txtCostoTotalFisico.Text = FormatNumber(dtDetalleInvFisico.Compute("sum(CostoTotalExistenciaFisica)", ""), 2)
            TxtCostoTotalSistema.Text = FormatNumber(dtDetalleInvFisico.Compute("sum(CostoTotalSistema)", ""), 2)
            ' The difference is system cost minus physical cost, read back from the already
            ' formatted boxes. For example, 1,500.00 minus 1,200.50 shows 299.50.
            txtCostoTotalDiferencia.Text = FormatNumber(CDbl(TxtCostoTotalSistema.Text) - CDbl(txtCostoTotalFisico.Text), 2)
        Else
            TxtTotArticulos.Text = 0
            txtCostoTotalDiferencia.Text = 0
            txtCostoTotalFisico.Text = 0
            TxtTotRenglones.Text = 0
            TxtCostoTotalSistema.Text = 0
        End If
    End Sub
    Private Sub GridArti_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles GridArti.RowsAdded

        If GridArti.Rows.Count > 0 Then

            ' Only the newly added range is checked. RowIndex 3 with RowCount 2 covers rows 3 and
            ' 4.
            For i As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                Dim Description As String = Convert.ToString(GridArti.Rows(i).Cells("Descripcion").Value)
                ' A description of "VACIO", after trimming and ignoring case, marks the whole row
                ' red.
                If UCase(Trim(Description)) = "VACIO" Then
                    GridArti.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    GridArti.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
            Next

        End If

    End Sub
    Public Sub ResetTABS()
        ' Actions 1 to 4 open the capture tab and action 0 opens the query tab. Any other value
        ' leaves the tab unchanged. iSelectTab is set before SelectTab so the Selecting handler
        ' lets the change through.
        If AccionInvFisico = 1 Or AccionInvFisico = 2 Or AccionInvFisico = 3 Or AccionInvFisico = 4 Then
            iSelectTab = 1
            SSTab.SelectTab(TabCaptura)
        Else
            If AccionInvFisico = 0 Then
                iSelectTab = 1
                SSTab.SelectTab(TabConsulta)
            End If
        End If
    End Sub
    Private Sub SSTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SSTab.Selecting
        ' Each iSelectTab of 1 allows a single tab change and is then cleared. Every other change
        ' is cancelled, so clicking a tab does nothing.
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If
    End Sub
    Private Sub CboDeptoConsulta_LostFocus(sender As Object, e As EventArgs) Handles CboDeptoConsulta.LostFocus
        ' Losing focus on either the division or the department combo reloads families from both
        ' current selections, but only when both combos have items.
        If CboDivisionConsulta.Items.Count > 0 And CboDeptoConsulta.Items.Count > 0 Then
            Conexiones.CargaFamilias(CboFamiliaConsulta, CboDivisionConsulta.SelectedValue, CboDeptoConsulta.SelectedValue, True)
        End If
    End Sub
    Private Sub CboDivisionConsulta_LostFocus(sender As Object, e As EventArgs) Handles CboDivisionConsulta.LostFocus
        If CboDivisionConsulta.Items.Count > 0 And CboDeptoConsulta.Items.Count > 0 Then
            Conexiones.CargaFamilias(CboFamiliaConsulta, CboDivisionConsulta.SelectedValue, CboDeptoConsulta.SelectedValue, True)
        End If
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        RellenaGridDetalle(txtMovimiento.Text.Trim)
    End Sub

    Private Sub GridArti_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridArti.CellContentClick

    End Sub
    ''' <summary>
    ''' Each line of the file is one scanned article code. An empty path does nothing.
    ''' </summary>
    Private Sub BtnCargaTxt_Click(sender As Object, e As EventArgs) Handles BtnCargaTxt.Click
        Dim lineas() As String
        Dim row As DataRow
        Dim iExiste As Integer = 0

        If Len(Trim(txtRutatxt.Text)) > 0 Then
            Using sr As StreamReader = New StreamReader(txtRutatxt.Text)
                Do While sr.EndOfStream = False
                    Dim line As String = sr.ReadLine()
                    iExiste = 0
                    lineas = line.Split(";")
                    If dtDetalleInvFisico.Rows.Count > 0 Then
                        ' Single quotes are doubled so the code is valid inside the Select filter.
                        ' Every matching row gets one more physical unit. If A is already present
                        ' with a count of 0, a file with lines A, A, B leaves A at 2.
                        For Each updatedReader As DataRow In dtDetalleInvFisico.Select("Articulo='" & line.Replace("'", "''") & "'", "")
                            iExiste = 1
                            updatedReader.BeginEdit()
                            updatedReader("ExistenciaFisica") += 1
                            updatedReader("Movimiento") = txtMovimiento.Text
                            updatedReader.EndEdit()
                        Next
                    End If
                    ' A code not yet in the table gets a new row with a physical count of 1 and
                    ' every other quantity and cost at 0. With the file above, B is added with a
                    ' count of 1.
                    If iExiste = 0 Then
                        row = dtDetalleInvFisico.NewRow
                        row("Articulo") = line
                        row("Descripcion") = TraeArticuloDescripcion(line)
                        row("ExistenciaSistema") = 0
                        row("ExistenciaFisica") = 1
                        row("Diferencia") = 0
                        row("ExistenciaActual") = 0
                        row("CostoPromedio") = 0
                        row("CostoTotalSistema") = 0
                        row("CostoTotalExistenciaFisica") = 0
                        row("AjusteEntradas") = 0
                        row("AjusteSalidas") = 0
                        row("Arancel") = ""
                        row("Movimiento") = txtMovimiento.Text
                        dtDetalleInvFisico.Rows.Add(row)
                    End If
                Loop
                ' The differences, adjustments and physical costs follow the new counts.
                For Each row In dtDetalleInvFisico.Rows
                    ' This runs over every row, not only the scanned ones. System 5 and physical 8
                    ' give Diferencia -3, AjusteEntradas 3 and AjusteSalidas 0. Added rows have
                    ' CostoPromedio 0, so their physical cost is 0.
                    row("Diferencia") = row("ExistenciaSistema") - row("ExistenciaFisica")
                    row("AjusteEntradas") = IIf(row("Diferencia") < 0, -row("Diferencia"), 0)
                    row("AjusteSalidas") = IIf(row("Diferencia") > 0, row("Diferencia"), 0)
                    row("CostoTotalExistenciaFisica") = row("CostoPromedio") * row("ExistenciaFisica")
                Next
                ' The table is rebound before the totals are recomputed from it.
                GridArti.DataSource = dtDetalleInvFisico
                TotalesInFisico()

            End Using 'cierra el archivo disco
        End If
    End Sub

    Private Sub BtnBuscatxt_Click(sender As Object, e As EventArgs) Handles BtnBuscatxt.Click
        OpenFileDialog.Filter = "Texto (*.txt)|*.txt"
        OpenFileDialog.FilterIndex = 1
        Dim rs As DialogResult = OpenFileDialog.ShowDialog()
        ' Cancelling the dialog clears the path, so a following load does nothing.
        If rs = DialogResult.OK Then
            txtRutatxt.Text = OpenFileDialog.FileName
        Else
            txtRutatxt.Text = ""
        End If
    End Sub

    Private Sub GridArti_SizeChanged(sender As Object, e As EventArgs) Handles GridArti.SizeChanged

    End Sub

End Class
