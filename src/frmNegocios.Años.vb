' Manages the year tabs and expense detail on the business form: tab index 0 is the current year,
' and only there is dgActivos editable and is delete kept enabled when TabCorriente is left.
' cmdDetalleG opens frmD modally, then reads the three expense totals it leaves in intGastos,
' intGastosAnt and intGastosAntAnt, filling and locking each matching text box when its total is
' positive and unlocking it otherwise. Clicking either prior-year list stores the focused row
' index in the shared intIndiceLocal for later edit or delete actions.
Partial Public Class frmNegocios
    Inherits System.Windows.Forms.Form

    Private Sub Demo()

        optCorporacion.Enabled = False
    End Sub

    Private Sub cmdDetalleG_Click(sender As Object, e As EventArgs) Handles cmdDetalleG.Click
        frmD.Visible = False
        ' ShowDialog raises an InvalidOperationException on a form that is already visible, so
        ' frmD is hidden first.
        frmD.ShowDialog()
        If intGastos > 0 Then
            ' Str puts a leading space before non-negative numbers, e.g. Str(250) gives " 250", so
            ' Trim is needed to get "250".
            txtGastos.Text = Trim(Str(intGastos))
            txtGastos.Enabled = False
        Else
            txtGastos.Enabled = True
        End If
        If intGastosAnt > 0 Then
            txtGastosAnt.Text = Trim(Str(intGastosAnt))
            txtGastosAnt.Enabled = False
        Else
            txtGastosAnt.Enabled = True
        End If
        If intGastosAntAnt > 0 Then
            txtGastosAntAnt.Text = Trim(Str(intGastosAntAnt))
            txtGastosAntAnt.Enabled = False
        Else
            txtGastosAntAnt.Enabled = True
        End If

    End Sub

    Private Sub TabCorriente_Leave(sender As Object, e As EventArgs) Handles TabCorriente.Leave
        If tabAños.SelectedIndex <> 0 Then
            cmdDelete.Enabled = False
        End If
    End Sub
    Private Sub tabAños_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabAños.SelectedIndexChanged
        If tabAños.SelectedIndex = 0 Then
            dgActivos.ReadOnly = False
        Else
            dgActivos.ReadOnly = True
        End If
    End Sub

    Private Sub lvNegocioAnt_Click(sender As Object, e As EventArgs) Handles lvNegocioAnt.Click
        intIndiceLocal = sender.focuseditem.index

        If intIndiceLocal >= 0 Then
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
        End If
    End Sub

    Private Sub lvNegocioAntAnt_Click(sender As Object, e As EventArgs) Handles lvNegocioAntAnt.Click
        intIndiceLocal = sender.focuseditem.index

        If intIndiceLocal >= 0 Then
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
        End If
    End Sub
End Class
