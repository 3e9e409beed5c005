' Adds one business to three parallel list views, one row per list, each representing a period:
' lvNegocios for the current figures and lvNegocioAnt and lvNegocioAntAnt for the two earlier
' ones. The new row's index is the current row count, and every write targets that index in all
' three lists, so the lists must stay the same length. Data comes from this form's text boxes and
' the dgActivos grid, and also from the expense grids and label/amount pairs on the form held in
' frmD. Each row is built by appending subitems in a fixed order: identity fields, per-period
' totals, fourteen asset values, forty-three grid expenses and six optional expense pairs.
' Anything that reads these rows back must use exactly this column order.
Partial Public Class frmNegocios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the row with index intRow in all three list views. Item text (subitem 0) is the
    ''' business type. Subitems 1 to 8 hold name, description, town, current liabilities, long-term
    ''' debt, net sales, expenses and cost. Subitems 9 to 22 hold dgActivos rows 0 to 13, subitems
    ''' 23 to 65 hold the 43 grid expenses, and subitems 66 to 77 hold six label/amount pairs. That
    ''' gives 78 columns per row.
    ''' </summary>
    Private Sub Add()
        Dim intRow As Integer
        ' The count taken before adding equals the index the new item will get. For example, with
        ' two existing rows the new item is Items(2). The same index is used for lvNegocioAnt and
        ' lvNegocioAntAnt, which assumes they hold as many rows as lvNegocios.
        intRow = lvNegocios.Items.Count
        ' In the "Demo" version the check runs against lvNegocios only: once it holds one row, the
        ' method shows the message and leaves all three lists untouched. Any other value of
        ' strVersion adds rows without a limit.
        If strVersion = "Demo" Then
            If intRow > 0 Then
                MsgBox("El Demo solo permite añadir un máximo de un (1) negocio.",
                       MsgBoxStyle.Information, "Demo")
                Return
            End If
        End If
        ' Adding the item here is what creates Items(intRow) in each list. The later SubItems
        ' calls index that item, so one of these two options has to be checked when Add runs.
        If optPropio.Checked = True Then
            lvNegocios.Items.Add("Negocio Propio")
            lvNegocioAnt.Items.Add("Negocio Propio")
            lvNegocioAntAnt.Items.Add("Negocio Propio")
        ElseIf optCorporacion.Checked = True Then
            lvNegocios.Items.Add("Corporación")
            lvNegocioAnt.Items.Add("Corporación")
            lvNegocioAntAnt.Items.Add("Corporación")
        End If
        ' Name, description, town, current liabilities and long-term debt are copied unchanged
        ' into all three periods.
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtNombre.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtNombre.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtNombre.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtDescripcion.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtDescripcion.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtDescripcion.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(cbPueblo.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(cbPueblo.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(cbPueblo.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtPasivosCorrientes.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtPasivosCorrientes.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtPasivosCorrientes.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtDeudasLargoPlazo.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtDeudasLargoPlazo.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtDeudasLargoPlazo.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtVentasNetas.Text))
        ' From here on, net sales, expenses and cost come from separate per-period text boxes.
        ' Each list gets its own period's value in the same column position, which is subitems 6,
        ' 7 and 8.
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtVentasNetasAnt.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtVentasNetasAntAnt.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtGastos.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtGastosAnt.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtGastosAntAnt.Text))
        lvNegocios.Items(intRow).SubItems.Add(Trim(txtCosto.Text))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(txtCostoAnt.Text))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(txtCostoAntAnt.Text))
        ' Reads column 1 of dgActivos rows 0 through 13, so the grid needs at least 14 rows. Trim
        ' turns each cell's Value into a string. These asset values are the same in every period.
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 0).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 1).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 2).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 3).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 4).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 5).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 6).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 7).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 8).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 9).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 10).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 11).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 12).Value))
        lvNegocios.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 13).Value))
        ' The identical fourteen asset values are repeated for the previous period's row, in the
        ' same order.
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 0).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 1).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 2).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 3).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 4).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 5).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 6).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 7).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 8).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 9).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 10).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 11).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 12).Value))
        lvNegocioAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 13).Value))
        ' The same fourteen asset values again, for the period before the previous one, keeping
        ' subitems 9 to 22 aligned across all three lists.
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 0).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 1).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 2).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 3).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 4).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 5).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 6).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 7).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 8).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 9).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 10).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 11).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 12).Value))
        lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(dgActivos.Item(1, 13).Value))
        ' c runs from 0 to 42 inclusive, so 43 rows are read from column 1 of each of frmD's three
        ' expense grids. Each iteration appends one value per list, so expense row c lands at
        ' subitem 23 + c in every list. For example, row 10 lands at subitem 33.
        For c = 0 To 42
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.dgGastos.Item(1, c).Value))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.dgGastoAnt.Item(1, c).Value))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.dgGastoAntAnt.Item(1, c).Value))
        Next c
        ' Each optional expense is a free-text label plus a numeric control. When the trimmed
        ' label is empty, the placeholders " " and "0" are written instead. This keeps every row
        ' at exactly two subitems per pair, so later columns never shift.
        If Trim(frmD.txtGasto1.Text) <> "" Then
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.txtGasto1.Text))
            ' The numeric control's Value is converted to text by Trim, so the stored amount is a
            ' string like every other subitem.
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.nudGasto1.Value))
        Else
            lvNegocios.Items(intRow).SubItems.Add(" ")
            lvNegocios.Items(intRow).SubItems.Add("0")
        End If
        ' The same label/amount rule applies to the previous period, using frmD's Ant controls.
        ' Pair 1 of each list occupies subitems 66 and 67.
        If Trim(frmD.txtGastoAnt1.Text) <> "" Then
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAnt1.Text))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAnt1.Value))
        Else
            lvNegocioAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAnt.Items(intRow).SubItems.Add("0")
        End If
        ' The same label/amount rule applies to the period before the previous one, using the
        ' AntAnt controls.
        If Trim(frmD.txtGastoAntAnt1.Text) <> "" Then
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAntAnt1.Text))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAntAnt1.Value))
        Else
            lvNegocioAntAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAntAnt.Items(intRow).SubItems.Add("0")
        End If
        ' Pair 2 follows at subitems 68 and 69 and is written per list in the same order as pair
        ' 1: current, previous, then the one before.
        If Trim(frmD.txtGasto2.Text) <> "" Then
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.txtGasto2.Text))
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.nudGasto2.Value))
        Else
            lvNegocios.Items(intRow).SubItems.Add(" ")
            lvNegocios.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAnt2.Text) <> "" Then
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAnt2.Text))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAnt2.Value))
        Else
            lvNegocioAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAnt.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAntAnt2.Text) <> "" Then
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAntAnt2.Text))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAntAnt2.Value))
        Else
            lvNegocioAntAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAntAnt.Items(intRow).SubItems.Add("0")
        End If
        ' Pair 3 occupies subitems 70 and 71. Each list's values come only from its own period's
        ' text box and numeric control.
        If Trim(frmD.txtGasto3.Text) <> "" Then
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.txtGasto3.Text))
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.nudGasto3.Value))
        Else
            lvNegocios.Items(intRow).SubItems.Add(" ")
            lvNegocios.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAnt3.Text) <> "" Then
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAnt3.Text))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAnt3.Value))
        Else
            lvNegocioAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAnt.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAntAnt3.Text) <> "" Then
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAntAnt3.Text))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAntAnt3.Value))
        Else
            lvNegocioAntAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAntAnt.Items(intRow).SubItems.Add("0")
        End If
        ' Pair 4 occupies subitems 72 and 73, with the same placeholder rule when the label is
        ' blank.
        If Trim(frmD.txtGasto4.Text) <> "" Then
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.txtGasto4.Text))
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.nudGasto4.Value))
        Else
            lvNegocios.Items(intRow).SubItems.Add(" ")
            lvNegocios.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAnt4.Text) <> "" Then
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAnt4.Text))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAnt4.Value))
        Else
            lvNegocioAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAnt.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAntAnt4.Text) <> "" Then
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAntAnt4.Text))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAntAnt4.Value))
        Else
            lvNegocioAntAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAntAnt.Items(intRow).SubItems.Add("0")
        End If
        ' Pair 5 occupies subitems 74 and 75.
        If Trim(frmD.txtGasto5.Text) <> "" Then
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.txtGasto5.Text))
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.nudGasto5.Value))
        Else
            lvNegocios.Items(intRow).SubItems.Add(" ")
            lvNegocios.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAnt5.Text) <> "" Then
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAnt5.Text))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAnt5.Value))
        Else
            lvNegocioAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAnt.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAntAnt5.Text) <> "" Then
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAntAnt5.Text))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAntAnt5.Value))
        Else
            lvNegocioAntAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAntAnt.Items(intRow).SubItems.Add("0")
        End If
        ' Pair 6 occupies subitems 76 and 77, the last columns of the row. Adding another pair
        ' would need to go after this block so that existing column positions stay where they are.
        If Trim(frmD.txtGasto6.Text) <> "" Then
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.txtGasto6.Text))
            lvNegocios.Items(intRow).SubItems.Add(Trim(frmD.nudGasto6.Value))
        Else
            lvNegocios.Items(intRow).SubItems.Add(" ")
            lvNegocios.Items(intRow).SubItems.Add("0")
        End If
        If Trim(frmD.txtGastoAnt6.Text) <> "" Then
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAnt6.Text))
            lvNegocioAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAnt6.Value))
        Else
            lvNegocioAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAnt.Items(intRow).SubItems.Add("0")
        End If

        ' This last block completes the third list's row. After it, all three rows hold 78
        ' columns, including the item text.
        If Trim(frmD.txtGastoAntAnt6.Text) <> "" Then
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.txtGastoAntAnt6.Text))
            lvNegocioAntAnt.Items(intRow).SubItems.Add(Trim(frmD.nudGastoAntAnt6.Value))
        Else
            lvNegocioAntAnt.Items(intRow).SubItems.Add(" ")
            lvNegocioAntAnt.Items(intRow).SubItems.Add("0")
        End If
    End Sub

End Class
