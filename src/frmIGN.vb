''' <summary>
''' On submit, records the positions of the checked list items in intIGNIndex, with their count in
''' intIGN, then closes the form.
''' </summary>
Public Class frmIGN

    Private Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles cmdSubmit.Click
        intIGN = 0
        Dim i As Integer
        Dim j As Integer

        For i = 0 To lvIGN.Items.Count - 1
            If lvIGN.Items(i).Checked = True Then
                intIGN += 1
            End If
        Next

        ' The first pass sizes the array exactly, so with items 1 and 4 checked the second pass
        ' fills it as {1, 4}.
        ReDim intIGNIndex(0 To intIGN - 1)
        For i = 0 To lvIGN.Items.Count - 1
            If lvIGN.Items(i).Checked = True Then
                intIGNIndex(j) = i
                j += 1
            End If
        Next

        Me.Close()
    End Sub
End Class
