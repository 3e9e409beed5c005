Public Class frmFactura
    Private Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles cmdSubmit.Click
        ' The invoice fee is kept apart from decFees, the engagement letter fee.
        decFeesFactura = nudFees.Value
        Me.Close()
    End Sub
End Class
