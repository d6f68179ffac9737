' Code-behind for the machinery form, covering grid styling, enabling and disabling of the toolbar
' buttons, edit controls and confirm buttons, field clearing, combo loading and resize layout. On
' load the styles are applied and the brand, type, model and classification combos are filled in
' two sets, one for filtering with an extra catch-all entry and one for editing. The iChange flag
' stays 0 while this loading runs and becomes 1 only once every combo is bound. The enable and
' disable helpers come in matched pairs that switch the form between browsing and editing.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.File

Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    Private WithEvents btnbuscar As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds the machine picture; Reset sets its image to Nothing so no image is left from the
    ''' previous record.
    ''' </summary>
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents btnBorrarImg As System.Windows.Forms.Button

    ''' <summary>
    ''' Columns are looked up by name, so renaming a grid column in the designer makes these lines
    ''' fail.
    ''' </summary>
    Private Sub FormateaGrid()
        Grid.Columns("ColId_Maquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColId_Cliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColAlta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Cost columns are right-aligned and bold so amounts line up by digit.
        Grid.Columns("ColCosto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColAcondicionamiento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColCostoFinal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns("ColCosto").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Grid.Columns("ColAcondicionamiento").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Grid.Columns("ColCostoFinal").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)

        Grid.Columns("ColHrsMO").DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)

        Grid.Columns("ColOC").DefaultCellStyle.Font = New Font("Arial", 8.5, FontStyle.Bold)
        Grid.Columns("ColRecPed").DefaultCellStyle.Font = New Font("Arial", 8.5, FontStyle.Bold)

        ' The grid-wide font is set last but does not override the bold fonts above, because a
        ' column's own DefaultCellStyle takes precedence over the grid's.
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub

    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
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
    ''' Unlike ActivaOpciones, this leaves CmdSalir as it is, so the exit button stays enabled.
    ''' </summary>
    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    Private Sub Reset()
        TxtId_Maquinaria.Text = ""
        TxtId_Cliente.Text = ""
        TxtNomCliente.Text = ""
        ' Formatting and reparsing today's date keeps only the date, with no time of day.
        DpFecha.Value = CDate(Format(DateTime.Today, "dd/MM/yyyy"))
        CboMarca.Text = ""
        CboTipoMaquinaria.Text = ""
        CboModelo.Text = ""
        TxtSerie.Text = ""
        txtSerieMotor.Text = ""
        txtSerieTransmision.Text = ""
        TxtComentarios.Text = ""
        ' The last-modified field is pre-filled with the current date and time, down to the
        ' second.
        TxtFum.Text = Format(DateTime.Now, "dd/MM/yyyy HH:mm:ss")
        TxtUsuario.Text = ""
        txtIVA.Text = CStr(0)
        chk_EsPropia.Checked = False
        pictureBox1.Image = Nothing
    End Sub

    Private Sub ActivaControles()
        CboMarca.Enabled = True
        CboModelo.Enabled = True
        CboTipoMaquinaria.Enabled = True

        ' The client fields are enabled only when iAccion is 1; for any other value the record's
        ' client stays locked.
        If iAccion = 1 Then
            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True
        Else
            TxtId_Cliente.Enabled = False
            BtnBuscaCliente.Enabled = False
        End If

        ' When chk_EsPropia is checked, the three serial-number boxes stay disabled.
        If chk_EsPropia.Checked Then
            TxtSerie.Enabled = False
            txtSerieMotor.Enabled = False
            txtSerieTransmision.Enabled = False
        Else
            TxtSerie.Enabled = True
            txtSerieMotor.Enabled = True
            txtSerieTransmision.Enabled = True
        End If

        TxtComentarios.Enabled = True
        chk_EsPropia.Enabled = True
        CboClasificacion.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        CboMarca.Enabled = False
        CboModelo.Enabled = False
        CboTipoMaquinaria.Enabled = False
        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False
        TxtSerie.Enabled = False
        txtSerieMotor.Enabled = False
        txtSerieTransmision.Enabled = False
        TxtComentarios.Enabled = False
        chk_EsPropia.Enabled = False
        CboClasificacion.Enabled = False
    End Sub

    Private Sub FrmMaquinaria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Zero while the combos are being filled; set to 1 at the end of this handler.
        iChange = 0
        FormateaGrid()
        Conexiones.CargaMarcasMaquinaria(CboMarcaFiltro, True)
        Conexiones.CargaMarcasMaquinaria(CboMarca, False)
        Conexiones.CargaTiposMaquinaria(CboTipoMaquinariaFiltro, True)
        Conexiones.CargaTiposMaquinaria(CboTipoMaquinaria, False)
        ' Models are loaded after brands and types because their lists depend on the brand and
        ' type values already selected. The True argument marks the filter set and False the edit
        ' set.
        Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CStr(CboTipoMaquinariaFiltro.SelectedValue), CStr(CboMarcaFiltro.SelectedValue), True)
        Conexiones.CargaModelosMaquinaria(CboModelo, CStr(CboTipoMaquinaria.SelectedValue), CStr(CboMarca.SelectedValue), False)

        'Carga Clasificacion
        Dim all_Val As New DataTable("Temp")
        all_Val.Columns.Add("Id", GetType(Integer))
        all_Val.Columns.Add("Clasificaicon", GetType(String))
        all_Val.Rows.Add(New Object() {1, "NUEVA"})
        all_Val.Rows.Add(New Object() {2, "USADA"})

        CboClasificacion.DataSource = all_Val
        ' A column's Caption defaults to its name, so the combo displays the "Clasificaicon"
        ' column and uses "Id" as its value.
        CboClasificacion.DisplayMember = all_Val.Columns.Item(1).Caption.ToString
        CboClasificacion.ValueMember = all_Val.Columns.Item(0).Caption.ToString.Trim
        CboClasificacion.SelectedValue = 1

        'Carga Clasificacion Filtro
        Dim all_Val2 As New DataTable("Temp")
        all_Val2.Columns.Add("Id", GetType(Integer))
        all_Val2.Columns.Add("Clasificaicon", GetType(String))
        ' The filter list adds Id 0 "TODAS" in front of NUEVA (1) and USADA (2), so it can offer
        ' all classifications.
        all_Val2.Rows.Add(New Object() {0, "TODAS"})
        all_Val2.Rows.Add(New Object() {1, "NUEVA"})
        all_Val2.Rows.Add(New Object() {2, "USADA"})

        CboClasificacionFiltro.DataSource = all_Val2
        ' This reads the captions from all_Val, but both tables use the same column names, so the
        ' combo binds correctly.
        CboClasificacionFiltro.DisplayMember = all_Val.Columns.Item(1).Caption.ToString
        CboClasificacionFiltro.ValueMember = all_Val.Columns.Item(0).Caption.ToString.Trim
        CboClasificacionFiltro.SelectedValue = 0
        CboClasificacionFiltro.Text = "TODAS"

        iChange = 1
    End Sub

    Private Sub FrmMaquinaria_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Any error raised while resizing is skipped, so the form still opens and resizes.
        On Error Resume Next
        ' The tab fills the form height minus the options frame and a 40-pixel margin, and the
        ' grid fills the tab minus the query frame and another 40. For example, a 600-pixel form
        ' with an 80-pixel frame gives a 480 tab, and a 100-pixel query frame then gives a 340
        ' grid.
        SSTab.Height = Me.Height - FrameOpciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub

End Class
