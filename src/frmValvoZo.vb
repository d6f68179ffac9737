''' <summary>
''' Sealed class wiring handlers to its base Load event and pbCat's Click event.
''' </summary>
Public NotInheritable Class frmValvoZo

    Private Sub frmValvoZo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub pbCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCat.Click

    End Sub
End Class
