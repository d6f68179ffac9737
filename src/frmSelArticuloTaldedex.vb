''' <summary>
''' A modal picker that lists articles with their stock for a branch and company and hands the
''' chosen one back through the shared globals Glb_Articulo and Glb_NombreArticulo, plus TxtCosto.
''' Load resolves the branch and company keys into shared fields, and RellenaGrid reads them to
''' build one parameterized query that fills the grid. Clicking, entering or double-clicking a row
''' copies its values into the globals, and Aceptar or Enter closes the form. Articles already in
''' lvArticulos are left out of the results, so a caller can prevent picking the same article twice.
''' </summary>
Public Class FrmSelArtTaldedex
    ''' <summary>
    ''' Shared rather than per instance: set at each load and read by RellenaGrid, so they always
    ''' hold the keys of the most recently loaded form.
    ''' </summary>
    Private Shared sCveSucursal As String
    Private Shared sCveEmpresa As String


#Region " Lista en el Grid "
    ''' <summary>
    ''' lvArticulos is emptied so the exclusion list of this showing does not carry over to the
    ''' next.
    ''' </summary>
    Private Sub frmSelArticuloTaldedex_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Grid.Rows.Clear()
        lvArticulos.Clear()
        ' The "HER" (tools only) mark is the caller's for this one showing.
        txtBandera.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the returned selection as well as the search boxes, so a form closed without picking
    ''' leaves the globals empty.
    ''' </summary>
    Public Sub Limpiar()

        Me.TxtCosto.Text = ""
        Glb_Articulo = ""
        Glb_NombreArticulo = ""
        txtFiltro.Text = ""
        Me.TxtArticulo.Text = ""
        Grid.Rows.Clear()
    End Sub
    ''' <summary>
    ''' The grid is formatted before Limpiar clears its rows, and both run before the keys are
    ''' looked up.
    ''' </summary>
    Private Sub frmSelArticuloTaldedex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormateaGrid()
        Limpiar()
        TxtArticulo.Focus()
        ' The branch key is looked up from TxtSucursal at load, so the caller has to set
        ' TxtSucursal and txtEmpresa before showing the form. A caller that sets no company
        ' gets the session's one.
        If txtEmpresa.Text.Trim = "" Then txtEmpresa.Text = Glb_Id_Empresa
        sCveSucursal = pubTraerClaveSucursal(TxtSucursal.Text.Trim)
        sCveEmpresa = PubTraerClaveEmpresa(txtEmpresa.Text.Trim)
    End Sub

    Private Sub FrmSelArtTaldedex_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' Keeps the options frame and a 40-pixel margin visible under the grid; any error while
        ' resizing is ignored.
        Me.Grid.Height = Me.Height - Me.FrameOpciones.Height - 40
    End Sub

    Private Sub FormateaGrid()
        With Grid
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub


    Private Sub RellenaGrid()
        Dim strSelect As String

        ' Cost comes from the stock table's average cost, aliased so the reader can fetch it as
        ' "Costo".
        strSelect = "Select a.Articulo, a.nombre,a.CodigoProveedor,a.Division,a.Depto,a.Familia, e.disponible,e.existencia,e.costoprom as costo,a.estatus "

        strSelect = strSelect & " From articulos a inner join "
        strSelect = strSelect & " existencias e on a.articulo =e.articulo "
        ' With no branch set by the caller, the stock of every branch of the company is listed.
        If sCveSucursal.Trim <> "" Then
            strSelect = strSelect & " WHERE e.tienda=@tienda "
        Else
            strSelect = strSelect & " WHERE 1=1 "
        End If
        strSelect = strSelect & " AND e.id_empresa=@empresa "
        ' "HER" in txtBandera lists only tools: the articles of the tool departments.
        If txtBandera.Text.Trim = "HER" Then
            strSelect = strSelect & " AND a.Depto In (Select t.campo1 From tablas t Where t.tabla = 'tipoherramienta') "
        End If

        Dim x As Integer = 0
        If lvArticulos.Items.Count > 0 Then
            ' One placeholder per excluded article, separated by commas: three items give
            ' "@art0,@art1,@art2".
            strSelect = strSelect & " AND a.articulo not in ("
            For x = 0 To lvArticulos.Items.Count - 1
                strSelect = strSelect & "@art" & x
                If lvArticulos.Items.Count > 1 And x < lvArticulos.Items.Count - 1 Then
                    strSelect = strSelect & ","
                End If
            Next
            strSelect = strSelect & ")"
        End If
        If Me.TxtArticulo.Text.Trim <> "" Then
            strSelect = strSelect & " And a.articulo Like @articulo"
        End If
        If Trim(txtFiltro.Text) <> "" Then
            ' The name and the supplier code both match the filter anywhere in the text.
            strSelect = strSelect & " And (a.nombre Like @filtro"
            strSelect = strSelect & " Or a.CodigoProveedor Like @filtro )"
        End If
        strSelect = strSelect & " Order By a.articulo Asc"


        ' All filters come from the text boxes at the moment of the call, so pressing refresh
        ' again after editing them reruns the search.
        Grid.Rows.Clear()
        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        Dim k As Integer = 0
        Barra.Maximum = 0
        Barra.Value = 0

        Dim cmdConsultas As New SqlClient.SqlCommand(strSelect, Glb_cnnServer)
        ' @tienda is added even when the WHERE clause uses 1=1 instead, in which case it goes
        ' unused.
        cmdConsultas.Parameters.AddWithValue("@tienda", sCveSucursal.Trim)
        cmdConsultas.Parameters.AddWithValue("@empresa", txtEmpresa.Text.Trim)
        For x = 0 To lvArticulos.Items.Count - 1
            cmdConsultas.Parameters.AddWithValue("@art" & x, lvArticulos.Items(x).Text.Trim)
        Next
        If Me.TxtArticulo.Text.Trim <> "" Then
            ' Wrapping in % matches the text anywhere in the code, so "123" finds "A1234".
            cmdConsultas.Parameters.AddWithValue("@articulo", "%" & Trim(TxtArticulo.Text) & "%")
        End If
        If Trim(txtFiltro.Text) <> "" Then
            cmdConsultas.Parameters.AddWithValue("@filtro", "%" & Trim(txtFiltro.Text) & "%")
        End If
        ' Runs on the shared connection Glb_cnnServer, which must already be open for
        ' ExecuteReader to succeed.
        Dim lector As SqlClient.SqlDataReader = cmdConsultas.ExecuteReader
        Try

        If lector.HasRows Then
            Me.Cursor = Cursors.WaitCursor
            While lector.Read

                ' The column order here fixes the cell indexes used later: 0 article, 1 name, 2
                ' supplier code, 3 cost, 7 family, 8 status.
                Grid.Rows.Add(
                        Trim(lector.Item("Articulo")),
                           Trim(lector.Item("Nombre")),
                            Trim(lector.Item("CodigoProveedor")),
                              Trim(lector.Item("Costo")),
                               Trim(lector.Item("Existencia")),
                                     Trim(lector.Item("Division")),
                                        Trim(lector.Item("Depto")),
                                            Trim(lector.Item("Familia")),
                                                Trim(lector.Item("Estatus")))

                ' The grid was cleared before the loop, so row k is always the row just added; any
                ' status other than ACTIVO is shown in pink but can still be chosen.
                If Trim(lector.Item("Estatus")) <> "ACTIVO" Then
                    Grid.Rows(k).DefaultCellStyle.BackColor = Color.LightPink
                End If

                k = k + 1
            End While
        End If
        ' The title reports the row count, so it reads "0 Articulos Encontrados" when nothing
        ' matched.
        Me.Text = k & " Articulos Encontrados"
        Me.Cursor = Cursors.Default

        Finally
            lector.Close()
        End Try
        lector = Nothing
        cmdConsultas = Nothing
        ' Under Mono the first cell was entered before its values were set: the current row is taken now.
        If Grid.CurrentCell IsNot Nothing Then Grid_CellContentClick(Grid, Nothing)
        Grid.Focus()
    End Sub
    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick

        ' With no rows the selection is reset and the cost shown as 0.
        If Grid.Rows.Count < 1 Then

            Glb_Articulo = ""
            Glb_NombreArticulo = ""

            Me.TxtCosto.Text = 0
            Me.TxtFamilia.Text = ""
        Else

            Glb_Articulo = Trim(Me.Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString.Trim)
            ' The returned description is built as supplier code, " - ", then name.
            Glb_NombreArticulo = Trim(Me.Grid.Rows(Grid.CurrentCell.RowIndex).Cells(2).Value.ToString.Trim) & " - " & Trim(Me.Grid.Rows(Grid.CurrentCell.RowIndex).Cells(1).Value.ToString.Trim)

            Me.TxtCosto.Text = Me.Grid.Rows(Grid.CurrentCell.RowIndex).Cells(3).Value.ToString
            Me.TxtFamilia.Text = Me.Grid.Rows(Grid.CurrentCell.RowIndex).Cells(7).Value.ToString.Trim

        End If
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        ' With nothing chosen, the article and the cost are both returned as "0".
        If Len(Glb_Articulo) = 0 Then Glb_Articulo = 0

        If Len(Me.TxtCosto.Text) = 0 Then Me.TxtCosto.Text = 0
        Me.Close()
    End Sub

    Private Sub Grid_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        cmdAceptar_Click(sender, e)
    End Sub

    Private Sub Grid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' Moving between cells with the keyboard also updates the returned selection.
        ' Mono enters the first cell while Rows.Add is still adding the row, before its values are set.
        If Grid.Rows(e.RowIndex).Cells(0).Value Is Nothing Then Exit Sub
        Grid_CellContentClick(sender, e)
    End Sub


    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        ' Enter while the grid has focus accepts the current row, just as a double click does.
        If e.KeyCode = Keys.Enter And Grid.Focused Then
            cmdAceptar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Limpiar clears the globals before closing, so the caller sees no article chosen.
    ''' </summary>
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Reset()
        Limpiar()
        Me.Close()
    End Sub



#End Region

End Class
