' Stand-in for the report engine, which can't be had here. It reads no .rpt layout:
' a report is its name, its formula fields and the rows of its data source, shown in a grid.
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Namespace CrystalDecisions.Shared
    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        HTML32 = 6
        HTML40 = 7
        ExcelRecord = 8
        Text = 9
        CharacterSeparatedValues = 10
    End Enum
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface IReportSource
    End Interface
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    Public Class FormulaFieldDefinitions
        Private ReadOnly campos As New Dictionary(Of String, FormulaFieldDefinition)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(ByVal name As String) As FormulaFieldDefinition
            Get
                ' An unknown name adds an empty field here, where the library's collection throws
                ' for a name the report doesn't have.
                If Not campos.ContainsKey(name) Then campos(name) = New FormulaFieldDefinition With {.Name = name}
                Return campos(name)
            End Get
        End Property
        Public ReadOnly Property All As IEnumerable(Of FormulaFieldDefinition)
            Get
                Return campos.Values
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Implements CrystalDecisions.ReportSource.IReportSource

        Public ReadOnly Property DataDefinition As New DataDefinition
        Public Property FileName As String = ""
        Public Property Data As DataTable

        Public ReadOnly Property Name As String
            Get
                Return Path.GetFileNameWithoutExtension(FileName.Replace("\", "/"))
            End Get
        End Property

        Public Sub Load(ByVal filename As String)
            Me.FileName = filename
        End Sub

        Public Sub SetDataSource(ByVal dataSource As Object)
            If TypeOf dataSource Is DataSet Then
                Dim ds As DataSet = dataSource
                ' Only the first table is kept; the library's report binds each table of the set
                ' to its own table of the same name.
                Data = If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
            ElseIf TypeOf dataSource Is DataTable Then
                Data = dataSource
            ElseIf TypeOf dataSource Is IDataReader Then
                Data = New DataTable
                Data.Load(dataSource)
            End If
        End Sub

        ' Plain text of the report: name, formula fields, then one line a row.
        Public Function ToText() As String
            Dim sb As New StringBuilder
            sb.AppendLine(Name)
            For Each f In DataDefinition.FormulaFields.All
                sb.AppendLine(f.Name & " = " & f.Text)
            Next
            If Data IsNot Nothing Then
                sb.AppendLine(String.Join(vbTab, Data.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In Data.Rows
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            End If
            Return sb.ToString
        End Function

        Public Function ExportToStream(ByVal formatType As CrystalDecisions.Shared.ExportFormatType) As Stream
            ' The format is ignored: every export is the UTF-8 plain text of ToText, not a file in
            ' the asked format.
            Return New MemoryStream(Encoding.UTF8.GetBytes(ToText()))
        End Function
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly titulo As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 60}
        Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private fuente As Object

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(titulo)
        End Sub

        Public Property ReportSource As Object
            Get
                Return fuente
            End Get
            Set(ByVal value As Object)
                fuente = value
                Dim rpt = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If rpt Is Nothing Then Return
                titulo.Text = rpt.Name & vbCrLf & String.Join("  ", rpt.DataDefinition.FormulaFields.All.Select(Function(f) f.Name & ": " & f.Text))
                Grid.DataSource = rpt.Data
            End Set
        End Property
    End Class
End Namespace
