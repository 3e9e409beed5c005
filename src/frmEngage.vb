''' <summary>
''' Dialog that stores the engagement letter fee in decFees and an optional services paragraph in
''' strServicios, closing only once the input is valid; the services group is usable only when
''' proc_generales.strTipoEstado is "R", and the checkbox enables the text box.
''' </summary>
Public Class frmEngage
    Private Sub frmEngage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If proc_generales.strTipoEstado = "R" Then
            gbServicios.Enabled = True
        Else
            gbServicios.Enabled = False
        End If
    End Sub

    Private Sub chkIncluir_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluir.CheckedChanged
        If chkIncluir.Checked = True Then txtServicios.Enabled = True Else txtServicios.Enabled = False
    End Sub

    Private Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles cmdSubmit.Click
        decFees = nudFees.Value
        If chkIncluir.Checked = True Then
            ' A blank paragraph keeps the dialog open; decFees has already been stored.
            If Trim(txtServicios.Text) = "" Then
                MsgBox("Complete la información de servicios profesionales.", vbExclamation, "Engagement Letter")
                Exit Sub
            Else
                ' For example, "Audit" becomes six spaces, "2.  Audit", then two line breaks.
                strServicios = "      2.  " & Trim(txtServicios.Text) & vbNewLine & vbNewLine
            End If
        Else
            strServicios = " "
        End If
        Me.Close()
    End Sub
End Class
