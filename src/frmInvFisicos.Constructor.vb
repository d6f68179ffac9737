Partial Public Class frmInvFisicos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim iPlazo As Integer = 0
    Dim dtDetalleInvFisico As New DataTable("dtDetalleInvFisico")
    Dim iOpGpoCredito As Integer = 0, iOpcEx1 As Integer = 0, iOpcCbos As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only on explicit disposal; from the finalizer, managed components must not be
            ' touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still released even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
