' Lists the inspection folios (serie and folio) recorded for a machine and lets the user pick one.
' On load the grid is filled from SQL Server only when txtId_Maquinaria already holds a machine
' id. The list can be narrowed to one responsible employee and refreshed. Each click or cell entry
' copies the current row into shared selection variables that stay set after the form closes.
' Accept, double-click and Enter close the form and keep them, while Cancel clears them first.
Imports System.Data.SqlClient

Public Class frmSelFolioInspeccionMaq
    ''' <summary>
    ''' The order matters: the grid columns are formatted and the employee combo is filled before
    ''' RellenaGrid reads the combo text to decide on the responsible filter.
    ''' </summary>
    Private Sub frmSelFolioInspeccionMaq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormateaGrid()
        Call Conexiones.CargaEmpleados(CboResponsable, True, "", "")
        CboResponsable.SelectedValue = 0
        If txtId_Maquinaria.Text.Trim.Length > 0 Then
            Call RellenaGrid()
        End If
    End Sub
    Private Sub frmSelFolioInspeccionMaq_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' Keeps the grid filling the height below the options frame, leaving a 40 pixel margin;
        ' any error raised by the resize is ignored.
        Grid.Height = Me.Height - FrameOpciones.Height - 40

    End Sub

    ''' <summary>
    ''' The designer names the column "ColFoliochk" as the code spells it (Mono looks a column up by its exact name).
    ''' </summary>
    Private Sub FormateaGrid()
        Grid.Columns("ColSeriechk").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFoliochk").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub
    ''' <summary>
    ''' Counts folios with the same joins as RellenaGrid but without its Movimiento and responsible
    ''' filters, so the two totals can differ; on error it shows the message and returns 0.
    ''' </summary>
    Private Function CuentaRegistros() As Integer
        On Error GoTo L0
        Dim rs As SqlDataReader
        Dim cmd As SqlClient.SqlCommand
        Dim Registros As Integer
        Dim cSql As String

        cSql = ""
        cSql = cSql & " Select Count(*) As Registros  "
        cSql = cSql & " FROM Folios_InspeccionMAQ F "
        ' Inner joins drop any folio whose machine lacks a matching brand, model, machine type or
        ' client row.
        cSql = cSql & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        cSql = cSql & " Inner Join Maquinaria M on M.Id_Maquinaria =I.Id_Maquinaria "
        cSql = cSql & " Inner Join Marcas Ma on Ma.Id_Marca =M.Id_Marca "
        cSql = cSql & " Inner Join ModeloMaquinaria Mo on Mo.Id_Modelo =M.Id_Modelo "
        cSql = cSql & " Inner Join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria "
        cSql = cSql & " inner join clientes C on M.Id_cliente =C.id_cliente "
        cSql = cSql & " Where M.Id_Maquinaria <> 0                                            "

        If Len(Trim(txtId_Maquinaria.Text)) > 0 Then
            cSql = cSql & " And M.Id_Maquinaria= @Id_Maquinaria"
        End If

        ' Runs on the shared connection Conexiones.Glb_cnnServer, which must already be open
        ' because the command does not open it.
        cmd = New SqlClient.SqlCommand(cSql, Conexiones.Glb_cnnServer)
        If cSql.Contains("@Id_Maquinaria") Then
            ' The id is sent as trimmed text; for example " 15 " becomes "15".
            cmd.Parameters.AddWithValue("@Id_Maquinaria", Trim(txtId_Maquinaria.Text))
        End If
        Registros = CInt(cmd.ExecuteScalar)
        cmd = Nothing
        Return Registros
L0:
        CuentaRegistros = 0
        MsgBox(Err.Description, vbInformation + vbOKOnly, "Error (CuentaRegistros)")
        Exit Function

    End Function
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim rs As SqlDataReader
        Dim cmd As SqlClient.SqlCommand
        Dim Ren As Integer
        Dim cSql As String

        cSql = ""
        ' Coalesce turns NULL columns into '' or 0, so the Trim calls below never receive DBNull.
        cSql = cSql & " SELECT F.Serie ,F.Folio,I.Fecha,Coalesce(I.DeDir,'') as DeDir,Coalesce(I.DeCiudad,'') as DeCiudad,Coalesce(I.DeEdo,'') as DeEdo,Coalesce(I.DePais,'') as DePais,"
        cSql = cSql & " Coalesce((Select  E.NOMBRE  FROM Nom_Empleados  E WHERE E.ID_EMPLEADO = F.Id_Empleado ),'') AS Responsable ,"
        cSql = cSql & " Coalesce(I.Horas,0) as Horas,Coalesce(I.ADir,'') as ADir,Coalesce(I.ACiudad,'') as ACiudad,Coalesce(I.AEdo,'') as AEdo,Coalesce(I.APais,'') as APais,Coalesce(I.Chofer,'') as Chofer,Coalesce(I.TipoTransporte,'') as TipoTransporte,Coalesce(I.Transporte,'') as Transporte ,Coalesce(I.Placas,'') as Placas "
        cSql = cSql & " FROM Folios_InspeccionMAQ F "
        cSql = cSql & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        cSql = cSql & " Inner Join Maquinaria M on M.Id_Maquinaria =I.Id_Maquinaria "
        cSql = cSql & " Inner Join Marcas Ma on Ma.Id_Marca =M.Id_Marca "
        cSql = cSql & " Inner Join ModeloMaquinaria Mo on Mo.Id_Modelo =M.Id_Modelo "
        cSql = cSql & " Inner Join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria "
        cSql = cSql & " inner join clientes C on M.Id_cliente =C.id_cliente "
        ' Keeps only inspections whose Movimiento is empty or blank; a NULL Movimiento gives
        ' len(NULL), the comparison is unknown, and the row is excluded.
        cSql = cSql & " Where M.Id_Maquinaria <> 0   AND len(rtrim(I.Movimiento)) <=0  "

        If Len(Trim(txtId_Maquinaria.Text)) > 0 Then
            cSql = cSql & " And M.Id_Maquinaria= @Id_Maquinaria"
        End If
        If ((UCase(Trim(CboResponsable.Text)) <> "SELECCIONAR") And (UCase(Trim(CboResponsable.Text)) <> "TODOS") And (UCase(Trim(CboResponsable.Text)) <> "TODAS") And (UCase(Trim(CboResponsable.Text)) <> "")) Then
            cSql = cSql & " And F.Id_Empleado = @Id_Empleado"
        End If

        cSql = cSql & " Order By I.Fecha"

        cmd = New SqlClient.SqlCommand(cSql, Conexiones.Glb_cnnServer)
        If cSql.Contains("@Id_Maquinaria") Then
            cmd.Parameters.AddWithValue("@Id_Maquinaria", Trim(txtId_Maquinaria.Text))
        End If
        If cSql.Contains("@Id_Empleado") Then
            ' The filter compares against the combo's SelectedValue, the employee id, while the
            ' test above looks only at its displayed text.
            cmd.Parameters.AddWithValue("@Id_Empleado", CboResponsable.SelectedValue)
        End If
        ' Rows arrive ordered by inspection date, oldest first.
        rs = cmd.ExecuteReader()
        Ren = 0
        Barra.Value = 0
        Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        If rs.HasRows Then
            Do While rs.Read
                ' Values fill the grid columns by position, so this order must match the
                ' designer's column order. Fecha becomes dd/MM/yyyy text, for example 05/03/2021.
                Grid.Rows.Add(Trim(rs.Item("Serie")),
                              rs.Item("Folio"),
                              Format(rs.Item("Fecha"), "dd/MM/yyyy"),
                              rs.Item("Horas"),
                              Trim(rs.Item("Responsable")),
                              Trim(rs.Item("DeDir")),
                              Trim(rs.Item("DeCiudad")),
                              Trim(rs.Item("DeEdo")),
                              Trim(rs.Item("DePais")),
                              Trim(rs.Item("ADir")),
                              Trim(rs.Item("ACiudad")),
                              Trim(rs.Item("AEdo")),
                              Trim(rs.Item("APais")),
                              Trim(rs.Item("Chofer")),
                              Trim(rs.Item("TipoTransporte")),
                              Trim(rs.Item("Transporte")),
                              Trim(rs.Item("Placas")))
                Ren = Ren + 1
                ' Maximum is raised before Value is increased so Value never passes Maximum, which
                ' would throw. After the third row both are 3, so the bar stays full as rows load.
                Barra.Maximum = Ren
                Barra.Value = Barra.Value + 1
            Loop
        End If

        ' The title shows the row count, for example " (12) Registros Encontrados" after the
        ' product name.
        Text = My.Application.Info.ProductName & " (" & CStr(Ren) & ")" & " Registros Encontrados "
        Cursor = Cursors.Default
        rs.Close()
        rs = Nothing
        cmd = Nothing
        ' Under Mono the first cell was entered before its values were set: the current row is taken now.
        If Grid.CurrentCell IsNot Nothing Then Grid_CellContentClick(Grid, Nothing)
        Exit Sub
L0:
        ' On the error path the reader is closed only if ExecuteReader got far enough to create
        ' it.
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
        cmd = Nothing
        Me.Cursor = Cursors.Default
        ' The bar is filled and the cursor restored so the form does not stay in its busy state
        ' after the message.
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, vbInformation + vbOKOnly, "Error ( RellenaGrid )")
        Exit Sub
    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        Call RellenaGrid()

    End Sub

    ''' <summary>
    ''' Reads the row of Grid.CurrentCell, not e.RowIndex, because RellenaGrid calls it with e set
    ''' to Nothing. Each visible column is copied into a selection variable: the date as its
    ''' formatted text, and Horas and Responsable as raw cell values.
    ''' </summary>
    Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If Grid.Rows.Count > 0 Then
            Text = "Check List  " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSeriechk").Value.ToString) & " - " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value.ToString)
            sSerieCheckList = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSeriechk").Value.ToString
            iFolioCheckList = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value.ToString
            sResponsableCheckList = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColResponsable").Value
            dFechaCheckList = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFecha").Value.ToString

            sDeDir = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColDeDir").Value.ToString
            sDeCiudad = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColDeCiudad").Value.ToString
            sDeEdo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColDeEdo").Value.ToString
            sDePais = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColDePais").Value.ToString

            sADir = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColADir").Value.ToString
            sACiudad = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColACiudad").Value.ToString
            sAEdo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColAEdo").Value.ToString
            sAPais = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColAPais").Value.ToString

            sHorasMaq = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColHoras").Value
            sChofer = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColChofer").Value.ToString
            sPlacas = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColPlacas").Value.ToString
            sTipoTransprte = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColTipoTransporte").Value.ToString
            sTransporte = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColTransporte").Value.ToString
        Else
            Text = "Check List  " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColSeriechk").Value.ToString) & " - " & Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFoliochk").Value.ToString)
            ' With no rows every selection variable is reset, strings to "" and the numbers to 0.
            sSerieCheckList = ""
            iFolioCheckList = 0
            sResponsableCheckList = ""
            dFechaCheckList = ""
            sDeDir = ""
            sDeCiudad = ""
            sDeEdo = ""
            sDePais = ""
            sADir = ""
            sACiudad = ""
            sAEdo = ""
            sAPais = ""
            sHorasMaq = 0
            sChofer = ""
            sPlacas = ""
            sTipoTransprte = ""
            sTransporte = ""
        End If
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' Closing keeps whatever the last click or cell entry stored in the selection variables.
        Me.Close()
    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        ' A double-click on a cell accepts it the same way as the Accept button.
        Call cmdAceptar_Click(sender, e)
    End Sub

    Private Sub Grid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' Moving between rows with the keyboard or mouse updates the selection just as a click
        ' does. Mono enters the first cell while Rows.Add is still adding the row, before its values are set.
        If Grid.Rows(e.RowIndex).Cells("ColSeriechk").Value Is Nothing Then Exit Sub
        Call Grid_CellContentClick(sender, e)

    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Enter accepts only while the grid itself has focus.
        If e.KeyCode = Keys.Enter And Grid.Focused Then
            Call cmdAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' Cancel empties the selection before closing, leaving serie "" and folio 0, so a caller
        ' reading these variables sees that nothing was picked.
        sSerieCheckList = ""
        iFolioCheckList = 0
        sResponsableCheckList = ""
        dFechaCheckList = Nothing
        sDeDir = ""
        sDeCiudad = ""
        sDeEdo = ""
        sDePais = ""
        sADir = ""
        sACiudad = ""
        sAEdo = ""
        sAPais = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler is also bound to cmdRefrescar.Click, so each click runs RellenaGrid here as
    ''' well as in cmdRefrescar_Click.
    ''' </summary>
    Private Sub cmdRefrescar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        Call RellenaGrid()
    End Sub
End Class
