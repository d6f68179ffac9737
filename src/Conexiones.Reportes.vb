Imports System.IO
Imports System.Text

Partial Public Module Conexiones
    ''' <summary>
    ''' Writes the grid's visible columns and rows, as the grid shows them, to a CSV file that
    ''' Excel opens, and tells the user where the file is. A title, when given, is the first line.
    ''' </summary>
    Public Sub ExportaraExcel(ByVal Grid As DataGridView, ByVal Forma As Form, ByVal Titulo As String)
        Try
            Dim Columnas = Grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim Texto As New StringBuilder
            If Trim(Titulo) <> "" Then Texto.AppendLine(CampoCsv(Titulo))
            Texto.AppendLine(String.Join(",", Columnas.Select(Function(c) CampoCsv(c.HeaderText))))
            For Each Renglon As DataGridViewRow In Grid.Rows
                If Renglon.Visible And Not Renglon.IsNewRow Then
                    Texto.AppendLine(String.Join(",", Columnas.Select(Function(c) CampoCsv(Renglon.Cells(c.Index).FormattedValue))))
                End If
            Next
            Dim Archivo As String = Path.Combine(Path.GetTempPath(), Forma.Name & "_" & Format(Now, "yyyyMMdd_HHmmss") & ".csv")
            File.WriteAllText(Archivo, Texto.ToString, New UTF8Encoding(True))
            MsgBox("La informacion del Grid se exporto al archivo:" & vbCrLf & Archivo, MsgBoxStyle.Information, "Exportar a Excel")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error ( ExportaraExcel )")
        End Try
    End Sub

    Private Function CampoCsv(ByVal Valor As Object) As String
        Return """" & Convert.ToString(Valor).Replace("""", """""") & """"
    End Function
End Module
