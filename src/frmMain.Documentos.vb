' Not yet done: the documents made in Word (issues "The financial statement" and "Engagement
' letter, Factura and Detalle de Ingresos y Gastos del Negocio"). Until then these do nothing.
Partial Public Class frmMain

    Private Sub CreacionEstado(ByVal strIdioma As String)
    End Sub

    Private Sub EngagementLetterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Factura(ByVal strIdioma As String)
    End Sub

    Private Sub IGN(ByVal strIdioma As String)
    End Sub

End Class
