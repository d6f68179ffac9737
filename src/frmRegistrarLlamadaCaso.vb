' Registers a phone call against the case whose folio is in txtFolioCaso and lists that case's
' earlier calls in GridActividades. Loading resets the inputs, fills the employee combo and then
' the grid. The contact is chosen either by typing its ID or through the contact selection dialog,
' and both paths pass the ID through the shared Glb_Id_Contacto. Adding a call checks the date,
' inserts the call through InsertaLlamadaCaso, refreshes the grid and closes the form.
Imports System.Data.SqlClient

Imports System.IO.FileInfo


Public Class frmRegistrarLlamadaCaso
    Dim Transa As SqlTransaction

    Private Sub frmRegistrarLlamadaCasoCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reset runs before the combo is filled, so the selection is only settled after loading;
        ' the first employee is chosen when the list has any items.
        Reset()
        Conexiones.CargaEmpleados(CmbAsignar, False, "", "")
        RellenaGridLlamadas()
        If CmbAsignar.Items.Count >= 1 Then
            CmbAsignar.SelectedIndex = 0
        Else
            CmbAsignar.SelectedIndex = -1
        End If
    End Sub


    Private Sub RellenaGridLlamadas()

        ' The contact name falls back to 'No Identificado' when no Contactos row matches, and
        ' ordering by Id lists the calls in the order they were inserted.
        Dim cadSql = ""
        cadSql += " Select Id,          "
        cadSql += " Caso,                  "
        cadSql += " Fecha,               "
        cadSql += " Tipo,                "
        cadSql += " Coalesce((select Nombre From Contactos where id_contacto = L.Id_Contacto),'No Identificado') as Contacto,                "
        cadSql += " Observaciones,         "
        cadSql += " id_Usuario ,fum                 "
        cadSql += " From Casos_Llamadas L          "
        cadSql += " Where Caso = @Caso     "
        cadSql += " Order By id                            "

        ' ExecuteReader needs the shared Glb_cnnServer connection to be open already.
        Dim cmmd = New SqlCommand(cadSql, Conexiones.Glb_cnnServer)
        cmmd.Parameters.AddWithValue("@Caso", Trim(txtFolioCaso.Text))
        Dim drd As SqlDataReader = cmmd.ExecuteReader
        Dim Ren As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        GridActividades.Rows.Clear()
        Dim vTipoImg As String = ""

        If drd.HasRows = True Then
            While drd.Read = True

                ' Fecha is shown as dd/MM/yyyy, and the second grid cell is left empty.
                GridActividades.Rows.Add(Trim(drd("Id")), Nothing, Trim(drd("Tipo")), Format(drd("Fecha"), "dd/MM/yyyy"),
                                         Trim(drd("Observaciones")), Trim(drd("Id_Usuario")))
                Ren = Ren + 1

            End While

        End If
        ' Ren counts the rows read, so three calls give "(3) Llamadas Encontradas" in the title.
        Me.Text = My.Application.Info.ProductName & " (" & Ren & ") Llamadas Encontradas "

        Me.Cursor = Cursors.Default
        drd.Close()
        drd = Nothing
        cmmd = Nothing


    End Sub

    Private Sub Reset()
        TxtDescripcion.Text = ""

        CmbAsignar.SelectedIndex = -1

        ' The call type defaults to the second entry of the list (index 1).
        CmbTipoLlamada.SelectedIndex = 1

    End Sub


    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub TxtIdContacto_LostFocus(sender As Object, e As EventArgs) Handles TxtIdContacto.LostFocus
        ' Non-numeric input clears both contact fields and leaves Glb_Id_Contacto unchanged.
        If IsNumeric(TxtIdContacto.Text) = False Then
            TxtIdContacto.Text = ""
            TxtNomContacto.Text = ""
            Return
        End If
        Glb_Id_Contacto = CInt(TxtIdContacto.Text)
        TxtNomContacto.Text = TraeContacto(Trim(TxtIdContacto.Text))

    End Sub

    Private Sub BtnBuscaContacto_Click(sender As Object, e As EventArgs) Handles BtnBuscaContacto.Click
        ' After the modal dialog returns, Glb_Id_Contacto is read back as it stands, and its value
        ' fills the ID and name fields.
        FrmSelContactos.txtCodigoCliProv.Text = txtIdCliente.Text
        FrmSelContactos.chkTipo.Checked = True
        FrmSelContactos.ShowDialog()

        TxtIdContacto.Text = Glb_Id_Contacto
        TxtNomContacto.Text = TraeContacto(Trim(TxtIdContacto.Text))
        TxtIdContacto.Focus()

    End Sub

    Private Sub cmdRegresar_Click(sender As Object, e As EventArgs) Handles cmdRegresar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Dim vv As String
        On Error GoTo L0
        ' Dates earlier than midnight three days ago are rejected; if today is the 10th, any time
        ' on the 7th passes but the 6th fails.
        If DpFechaCreacion.Value < DateAdd(DateInterval.Day, -3, System.DateTime.Today) Then
            MsgBox("No Puedes Registrar Una Llamada Telefonica Con una Fecha Menor a 3 Dias la Fecha Actual, Verifica Fechas", vbCritical, "Fecha de Llamada Incorrecta")
            Return
        End If

        ' An empty contact ID is sent as "0", and the registration timestamp is taken from the
        ' current clock.
        If InsertaLlamadaCaso(Format(DpFechaCreacion.Value, "yyyy/MM/dd"), Trim(txtFolioCaso.Text),
                              CStr(IIf(Len(Trim(TxtIdContacto.Text)) <= 0, 0, TxtIdContacto.Text)),
                              Trim(CmbTipoLlamada.Text),
                              Trim(TxtDescripcion.Text), Format(System.DateTime.Now, "yyyy/MM/dd HH:mm:ss"), Trim(Glb_Usuario)) = True Then
            MsgBox("La " & Trim(CmbTipoLlamada.Text) & " Se Registro Correctamente", vbInformation, "Llamada Registrada")
            RellenaGridLlamadas()


            Reset()
            Me.Close()
            Me.Dispose()
        End If

        ' Exit Sub keeps a successful run from falling into the L0 error handler.
        Exit Sub
' Any runtime error in the body lands here, after which the inputs are reset and the form is
' disposed.
L0:
        MsgBox("Ocurrio un error al intentar registrar la llamada ", vbExclamation, "Estatus Modificado")
        Reset()

        Me.Dispose()

    End Sub

    Private Sub GridActividades_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridActividades.CellContentClick

    End Sub

    Private Sub lblTipoCaso_Click(sender As Object, e As EventArgs)

    End Sub


End Class
