' Registers numbered check-list folios for machinery inspection, then lets the user list and print
' them. To add folios, cmdAgregar first checks the two range boxes. It then calls
' InsertaFolioRango, which writes one row per folio inside a transaction, and RellenaGrid, which
' shows the result. RellenaGrid fills the grid from Folios_InspeccionMAQ, joined to employees and
' to any inspection that used each folio, and keeps the queried range in RangoFolio1 and
' RangoFolio2. Printing calls RellenaDatatable, which reuses that kept range, so a range query
' must run before printing to get the wanted folios.
Imports System.data.SqlClient
Public Class frmAltaFoliosCheckList
    ''' <summary>
    ''' Data source for the printed report; RellenaDatatable clears and refills it on each print.
    ''' </summary>
    Dim dtTempInspeccionMaquinaria As New dsTaller.dtInspeccionMaquinariaDataTable
    Dim celda As String
    ''' <summary>
    ''' Last range read by the range branch of RellenaGrid; RellenaDatatable builds its filter from
    ''' these two fields, and both stay 0 until a range query has run.
    ''' </summary>
    Dim RangoFolio1 As Integer
    Dim RangoFolio2 As Integer
    ''' <summary>
    ''' Returns True only after the whole range commits; leaving early on a blank responsible, or
    ''' through the Catch, leaves the default False. The caller here does not look at the result.
    ''' </summary>
    Private Function InsertaFolioRango() As Boolean
        If Len(Trim(CboResponsable.Text)) <= 0 Then
            Dim Msg As String : Msg = "Debes especificar el responsable de los Folios de Check List"
            MsgBox(Msg, MsgBoxStyle.Exclamation, "Responsable No Valida")
            Exit Function
        End If
        Dim Sql As String = ""
        ' The count only feeds the message shown if the insert fails; it does not stop the insert
        ' from being tried.
        Sql = Sql & " SELECT coalesce( COUNT(FOLIO),0) FROM Folios_InspeccionMAQ "
        Sql = Sql & " WHERE Id_Empresa = @Id_Empresa "
        Sql = Sql & " And Serie   = @Serie"
        Sql = Sql & " And FOLIO BETWEEN @Folio1 AND @Folio2"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        Cmd.Parameters.AddWithValue("@Serie", txtSerie.Text.Trim)
        Cmd.Parameters.AddWithValue("@Folio1", TxtRangoFolio1.Text)
        Cmd.Parameters.AddWithValue("@Folio2", TxtRangoFolio2.Text)
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        Dim FoliosUsados As Integer
        Dim NumP As Integer
        Dim NumU As Integer
        If Rs.HasRows Then
            Do While Rs.Read
                FoliosUsados = CInt(Rs.Item(0))
            Loop
            NumP = Convert.ToInt32(TxtRangoFolio1.Text)
            NumU = Convert.ToInt32(TxtRangoFolio2.Text)
        End If
        ' The reader must be closed before the transaction and insert commands run on the same
        ' connection, because a connection without multiple active result sets allows only one
        ' open reader.
        Rs.Close()
        Rs = Nothing
        Cmd = Nothing
        ' Parsed again outside the HasRows branch, so both bounds are set even when the count
        ' query returns no row.
        NumP = Convert.ToInt32(TxtRangoFolio1.Text)
        NumU = Convert.ToInt32(TxtRangoFolio2.Text)
        Dim Prom As Integer = NumP
        ' The count is inclusive: 10 to 14 gives 14 - 10 + 1 = 5 folios.
        Dim FoliosTotales As Integer = NumU - NumP + 1
        ' The range is written whole or not at all.
        Dim TranFolios As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            ' Prom starts at NumP and rises by one with Num, so the range 10 to 14 writes folios
            ' 10, 11, 12, 13 and 14.
            For Num As Integer = NumP To NumU
                Dim sqlInsert As String = ""
                sqlInsert = sqlInsert & " Insert Into           "
                sqlInsert = sqlInsert & " Folios_InspeccionMAQ ("
                sqlInsert = sqlInsert & " Id_Empresa,           "
                sqlInsert = sqlInsert & " Id_Empleado ,           "
                sqlInsert = sqlInsert & " Serie,           "
                sqlInsert = sqlInsert & " Folio,                "
                sqlInsert = sqlInsert & " Id_Usuario,           "
                sqlInsert = sqlInsert & " Fum )                 "
                sqlInsert = sqlInsert & " Values                "
                sqlInsert = sqlInsert & " (@Id_Empresa,"
                sqlInsert = sqlInsert & "@Id_Empleado,"
                sqlInsert = sqlInsert & "@Serie,"
                sqlInsert = sqlInsert & "@Folio,"
                sqlInsert = sqlInsert & "@Id_Usuario, "
                sqlInsert = sqlInsert & "getdate() )"
                ' Each command must carry the transaction, because a connection with an open
                ' transaction rejects commands that are not enlisted in it.
                Dim CmdInsert As New SqlCommand(sqlInsert, Glb_cnnServer, TranFolios)
                CmdInsert.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa)
                ' Id_Empleado comes from the combo's SelectedValue, while the check at the top
                ' only looks at the combo's text.
                CmdInsert.Parameters.AddWithValue("@Id_Empleado", CboResponsable.SelectedValue)
                CmdInsert.Parameters.AddWithValue("@Serie", txtSerie.Text)
                CmdInsert.Parameters.AddWithValue("@Folio", Prom)
                CmdInsert.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario)
                CmdInsert.ExecuteNonQuery()
                CmdInsert = Nothing
                Prom += 1
            Next
            TranFolios.Commit()
            InsertaFolioRango = True
            MsgBox(Trim(FoliosTotales) & " Folios Serie " & txtSerie.Text & " del " & Trim(NumP) & " al " & Trim(NumU) & " han sido insertados", MsgBoxStyle.OkOnly, "Folios insertados")
        Catch ex As SqlException
            TranFolios.Rollback()
            MsgBox("Varios folios del " & Trim(NumP) & " al " & Trim(NumU) & " ya se encuentran usados (" & Trim(FoliosUsados) & " folios)", MsgBoxStyle.OkOnly, "Folios usados")
        End Try
    End Function
    ''' <summary>
    ''' Lists either the folios of one series and range, or every folio of the company. A
    ''' responsible filter is added only when the combo value is not 0, and the parameters are added
    ''' under the same conditions as the SQL text.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim Sql As String = ""
        If ChkPorRango.Checked = True Then
            If TxtRangoSelect1.Text = "" Then
                MsgBox("Ingrese el primer rango correspondiente de folios", MsgBoxStyle.Exclamation, "No escribio primer rango")
                TxtRangoSelect1.Focus()
                Exit Sub
            End If
            If TxtRangoSelect2.Text = "" Then
                MsgBox("Ingrese el segundo rango correspondiente de folios", MsgBoxStyle.Exclamation, "No escribio segundo rango")
                TxtRangoSelect2.Focus()
                Exit Sub
            Else
                ' Kept in fields so that a later print uses the same range.
                RangoFolio1 = CInt(TxtRangoSelect1.Text)
                RangoFolio2 = CInt(TxtRangoSelect2.Text)
            End If
            Sql += " SELECT E.Nombre as Responsable,coalesce(F.Serie,'') as Serie,F.Folio,F.Usado , coalesce(I.Tipo,'') Tipo,coalesce(I.Movimiento,'') Movimiento,F.Fum,F.Id_Usuario "
            Sql += " From Folios_InspeccionMAQ F"
            Sql += " inner join Nom_Empleados E on F.id_empleado=E.id_empleado "
            ' The left join keeps folios never used in an inspection; for those, Tipo and
            ' Movimiento come back as empty strings through coalesce.
            Sql += " Left join InspeccionMaq I on F.Folio = I.Folio  "
            Sql += " and F.Serie =i.Serie "

            Sql += " Where F.Id_Empresa = @Id_Empresa "
            If CboResponsable.SelectedValue <> 0 Then
                Sql += " And F.id_empleado   = @Id_Empleado"
            End If
            Sql += " and F.SERIE = @Serie"
            ' The bounds are Integers from CInt, so only numbers reach the SQL text.
            Sql += " and F.FOLIO BETWEEN " & Trim(RangoFolio1) & " and " & Trim(RangoFolio2)
            Sql += " Order by F.id_empleado,F.Folio asc"
        Else
            Sql += " SELECT E.Nombre as Responsable,coalesce(F.Serie,'') as Serie,F.Folio,F.Usado , coalesce(I.Tipo,'') Tipo,coalesce(I.Movimiento,'') Movimiento,F.Fum,F.Id_Usuario "
            Sql += " From Folios_InspeccionMAQ F"
            Sql += " inner join Nom_Empleados E on F.id_empleado=E.id_empleado "
            Sql += " Left join InspeccionMaq I on F.Folio = I.Folio  "
            Sql += " and F.Serie =i.Serie "
            Sql += " Where F.Id_Empresa = @Id_Empresa "
            If CboResponsable.SelectedValue <> 0 Then
                Sql += " And F.id_empleado   = @Id_Empleado"
            End If
            Sql += " Order by F.id_empleado,F.Folio asc"
        End If
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        If CboResponsable.SelectedValue <> 0 Then
            cmd.Parameters.AddWithValue("@Id_Empleado", CboResponsable.SelectedValue)
        End If
        ' @Serie appears only in the range query, so it is added only in that case.
        If ChkPorRango.Checked = True Then
            cmd.Parameters.AddWithValue("@Serie", txtSerieConsulta.Text)
        End If
        Dim Rs As SqlDataReader = cmd.ExecuteReader
        Dim Cont As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ' The grid is cleared only after the query has run, so an error while building or running
        ' the query leaves the previous rows in place.
        Grid.Rows.Clear()
        If Rs.HasRows Then
            Do While Rs.Read
                Grid.Rows.Add( _
                            Trim(Rs.Item("Responsable")), _
                            Trim(Rs.Item("Serie")), _
                            Rs.Item("FOLIO"), _
                            CBool(Rs.Item("Usado")), _
                            Trim(Rs.Item("Tipo")), _
                            Trim(Rs.Item("Movimiento")), _
                              Format(Rs.Item("FUM"), "dd/MM/yyyy HH:mm:ss"), _
                            Trim(Rs.Item("Id_Usuario")))
                Cont = Cont + 1
            Loop
        End If
        Me.Cursor = Cursors.Default
        ' The title shows the number of rows found, e.g. the product name followed by " (12)
        ' Registros Encontrados ".
        Me.Text = My.Application.Info.ProductName & " (" & Cont & ") Registros Encontrados "
        Rs.Close()
        Rs = Nothing
        cmd = Nothing
        Exit Sub
' Any error in the method jumps here; the reader is closed if it was opened, and the wait cursor
' is restored.
L0:
        If Rs IsNot Nothing Then Rs.Close()
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
    End Sub
    Private Sub frmAltaFolios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargaEmpleados(CboResponsable, False, "", "")
    End Sub
    ''' <summary>
    ''' Fills the report table from the series box and the range kept in RangoFolio1 and
    ''' RangoFolio2; unlike RellenaGrid, it has no responsible filter.
    ''' </summary>
    Private Sub RellenaDatatable()
        On Error GoTo L0
        Dim Sql As String = ""
        Sql += " SELECT F.Serie,F.Folio,F.Usado , I.Tipo,I.Movimiento,F.Fum,F.Id_Usuario "
        Sql += " From "
        Sql += " Folios_InspeccionMAQ F"
        Sql += " Left join InspeccionMaq I on F.Folio = I.Folio  "
        Sql += " and F.Serie =i.Serie "
        Sql += " WHERE F.Id_Empresa = @Id_Empresa and F.Serie = @Serie and F.FOLIO BETWEEN " & Trim(RangoFolio1) & " and " & Trim(RangoFolio2)
        Sql += " ORDER by F.Folio Asc"
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        cmd.Parameters.AddWithValue("@Serie", txtSerieConsulta.Text)
        Dim Rs As SqlDataReader = cmd.ExecuteReader
        dtTempInspeccionMaquinaria.Rows.Clear()
        If Rs.HasRows Then
            Do While Rs.Read
                ' One value per row goes into the table's first column, made of series and folio
                ' joined, so series A with folio 15 gives "A15".
                dtTempInspeccionMaquinaria.Rows.Add( _
                            (Trim(Rs.Item("Serie")) & Trim(Rs.Item("FOLIO"))))
            Loop
        End If
        Rs.Close()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaDatatable)")
    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
    End Sub
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
    End Sub
    Private Sub RbRangoFolios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TxtRangoFolio1.Focus()
    End Sub
    Private Sub RbNumFolios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GbRangoFolios.Visible = False
        TxtRangoFolio1.Clear()
        TxtRangoFolio2.Clear()
    End Sub
    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.RowIndex > 0 Then
            celda = Grid.Rows(e.RowIndex).Cells("Folio").Value
        End If
    End Sub
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        Call RellenaGrid()
    End Sub
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Reset()
        Me.Close()
    End Sub
    Private Sub cmdAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAgregar.Click
        ' Both range boxes must hold whole numbers while the range group is visible.
        If (Not Integer.TryParse(TxtRangoFolio1.Text, Nothing) Or Not Integer.TryParse(TxtRangoFolio2.Text, Nothing)) And GbRangoFolios.Visible = True Then
            MsgBox("Por favor agrege el rango de folios.", MsgBoxStyle.Critical, "Falta rango de folios")
            TxtRangoFolio1.Focus()
            Exit Sub
        End If
        ' Reached with two parsed numbers when the group is visible, so Convert.ToInt32 below gets
        ' valid text; with the group hidden, nothing is inserted.
        If Not (Trim(TxtRangoFolio1.Text) = "" And Trim(TxtRangoFolio2.Text) = "") And GbRangoFolios.Visible = True Then
            Dim Num1 As Integer = Convert.ToInt32(TxtRangoFolio1.Text)
            Dim Num2 As Integer = Convert.ToInt32(TxtRangoFolio2.Text)
            ' A reversed range, such as 20 to 10, is refused before anything is written.
            If Num1 > Num2 Then
                MsgBox("El rango 1 no puede ser mayor al rango 2.", MsgBoxStyle.Critical, "Rango erroneo")
                Exit Sub
            End If
            If Num1 <= Num2 Then
                Call InsertaFolioRango()
                ' The refresh runs even when the insert failed or stopped for a missing
                ' responsible. It shows the range typed in the query boxes, not the range just
                ' added.
                Call RellenaGrid()
            End If
        End If
    End Sub
    Private Sub CmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdImprimir.Click
        Dim frm As New FrmReporte
        ' The report file is loaded from the shared report folder; Reporte and
        ' NombreReporteCrystal are shared values set here for the viewer.
        NombreReporteCrystal = "InspeccionMaquinaria.rpt"
        Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
        ' The table must be filled before SetDataSource so that the report binds to the current
        ' rows.
        Call RellenaDatatable()
        Reporte.SetDataSource(dtTempInspeccionMaquinaria)
        frm.Visor.ReportSource = Reporte
        frm.WindowState = FormWindowState.Maximized
        ' The viewer form is shown without waiting, so the report reflects the data at the time of
        ' the click.
        frm.Show()
    End Sub
End Class
