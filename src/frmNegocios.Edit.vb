Partial Public Class frmNegocios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles between edit mode and save for the business row at intIndiceLocal. The first click
    ''' (blnEdit False) copies that row from the three year lists into the inputs and locks
    ''' everything else. The second click validates, writes the inputs back and unlocks. The three
    ''' lists must hold the same business at the same index, because every read and write in both
    ''' halves uses intIndiceLocal on all of them. Each item needs at least 78 entries in SubItems
    ''' (indexes 0 to 77), or the reads and writes below raise an index error.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        ' Per-year expense totals, restarted at zero on every click, so earlier edits never carry
        ' over.
        Dim intGastos As Integer = 0
        ' The previous-year running total. Like the other two totals and the counter, it is
        ' declared inside this handler. It therefore hides any variable of the same name declared
        ' outside it, such as the totals that cmdDetalleG_Click reads and LimpiarTope zeroes. The
        ' sums built below change only these locals, and their only use is deciding which expense
        ' boxes to disable further down.
        Dim intGastosAnt As Integer = 0
        ' The year-before running total. The save branch never reads any of the three totals, so
        ' there they simply stay at the zero they start with on every click.
        Dim intGastosAntAnt As Integer = 0
        ' Used only as the row index of the summation loop in the load branch, which runs it from
        ' 0 to 42, one pass per detail row in each of the three grids.
        Dim i As Integer = 0

        ' blnEdit holds the button's mode. False means the next click opens the selected row for
        ' editing. True means it saves.
        If blnEdit = False Then
            ' -1 means no row is selected. Opening an edit without a row would index the lists out
            ' of range.
            If intIndiceLocal = -1 Then
                ' MsgBoxStyle.Exclamation shows a warning icon, and the last argument becomes the
                ' box's title. The call is modal, so the handler waits here until the user
                ' dismisses the message.
                MsgBox("Debe seleccionar la linea que desea editar.", MsgBoxStyle.Exclamation, "Negocios")
                ' Leaving here, before blnEdit, the icon or any lock is touched, keeps the button
                ' in its edit state, so the next click repeats this check. The form's Load sets
                ' intIndiceLocal to -1. A row click in either prior-year list later replaces it
                ' with the focused item's index.
                Exit Sub
            Else
                ' Set before the fields are loaded, so the next click takes the save branch.
                blnEdit = True
                ' The same button becomes Save. The icon and tooltip are swapped back once a save
                ' succeeds.
                cmdEdit.Image = My.Resources.Actions_document_save_icon1
                ' SetToolTip replaces the text already registered for this button, so hovering now
                ' reads Guardar. The save branch registers Editar again once the write succeeds. A
                ' rejected save keeps Guardar.
                Me.ToolTip1.SetToolTip(Me.cmdEdit, "Guardar")
                ' Add, Delete and the three lists stay disabled until save. Any of them could
                ' change which row intIndiceLocal points at, or misalign the three lists, while
                ' the inputs hold another row's values.
                cmdAdd.Enabled = False
                ' Delete is also disabled by the tab handler when the first tab is left. Here it
                ' is disabled whatever tab is showing, and only a successful save turns it back
                ' on.
                cmdDelete.Enabled = False
                ' A disabled ListView takes no mouse input, so the click handlers that assign
                ' intIndiceLocal cannot run. The index therefore keeps pointing at the row being
                ' edited until the save re-enables the lists.
                lvNegocios.Enabled = False
                lvNegocioAnt.Enabled = False
                lvNegocioAntAnt.Enabled = False

                ' The type is matched by exact text. Any other value checks neither option, so
                ' whatever option was left from before stays selected.
                Select Case lvNegocios.Items.Item(intIndiceLocal).Text
                    ' The Case labels are compared with the item's Text, which is its subitem 0.
                    ' The save branch writes exactly these two strings, so a row whose type was
                    ' last written by that branch matches one of them.
                    Case "Negocio Propio"
                        optPropio.Checked = True
                    Case "Corporación"
                        optCorporacion.Checked = True
                End Select

                ' Shared fields are read from the current-year list only. Save copies them to all
                ' three, so the three lists agree.
                txtNombre.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(1).Text
                ' The town reaches the combo through its Text property. LimpiarTope clears it
                ' through SelectedItem instead. Neither of these touches the combo's list of
                ' items.
                txtDescripcion.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(2).Text
                cbPueblo.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(3).Text
                ' Liabilities are loaded from the current year only, although they are saved to
                ' every year.
                txtPasivosCorrientes.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(4).Text
                ' Amounts are copied as text with no conversion, so a stored "1500" reappears
                ' exactly as "1500". No numeric check happens anywhere in this load branch.
                txtDeudasLargoPlazo.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(5).Text
                ' Subitem 6 of the current-year list holds that year's net sales. The two sales
                ' lines that follow read the same subitem from the other two lists.
                txtVentasNetas.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(6).Text
                ' Sales, expenses and cost exist per year, at subitems 6, 7 and 8 in each list.
                ' All three years are loaded, but only the selected tab's year is saved.
                txtVentasNetasAnt.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(6).Text
                ' Reading lvNegocioAntAnt at intIndiceLocal needs that list to hold at least
                ' intIndiceLocal + 1 items, or the Items indexer raises an error. By this point
                ' blnEdit is already True and the lists are disabled. So an error here ends the
                ' handler with the button left in its save state.
                txtVentasNetasAntAnt.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(6).Text
                ' Each expense summary box gets its year's subitem 7 as stored. The detail total
                ' computed further down is used only to lock boxes. It never replaces the text
                ' shown here.
                txtGastos.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(7).Text
                txtGastosAnt.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(7).Text
                txtGastosAntAnt.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(7).Text
                ' Cost, at subitem 8, is the last per-year summary field. The subitems right after
                ' it, 9 to 22, hold the asset lines that all three years share.
                txtCosto.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(8).Text
                txtCostoAnt.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(8).Text
                txtCostoAntAnt.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(8).Text

                ' Asset lines come only from the current-year list (lvNegocios). Save writes the
                ' same dgActivos values into all three lists, so asset lines are kept identical
                ' across years. Grid row r maps to subitem r + 9: row 0 is subitem 9 and row 13 is
                ' subitem 22.
                dgActivos.Item(1, 0).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(9).Text
                ' DataGridView.Item takes the column first and the row second. So (1, 1) is the
                ' amount cell of row 1, which CargaGrid labels Certificados de Depósito. Column 0,
                ' the label column, is never read or written in this handler.
                dgActivos.Item(1, 1).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(10).Text
                dgActivos.Item(1, 2).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(11).Text
                ' Row 3 takes subitem 12. Every asset row keeps the offset of 9 used throughout
                ' this block.
                dgActivos.Item(1, 3).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(12).Text
                dgActivos.Item(1, 4).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(13).Text
                dgActivos.Item(1, 5).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(14).Text
                dgActivos.Item(1, 6).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(15).Text
                ' Row 7, which CargaGrid fills as Inventario, reads subitem 16. Inserting or
                ' reordering rows in CargaGrid would move every later asset onto a different
                ' subitem, both here and in the save.
                dgActivos.Item(1, 7).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(16).Text
                dgActivos.Item(1, 8).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(17).Text
                dgActivos.Item(1, 9).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(18).Text
                dgActivos.Item(1, 10).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(19).Text
                dgActivos.Item(1, 11).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(20).Text
                dgActivos.Item(1, 12).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(21).Text
                ' Row 13 is the last fixed asset row, so subitem 22 is the last asset value. The
                ' stored string replaces the integer 0 that CargaGrid put in this cell.
                dgActivos.Item(1, 13).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(22).Text


                ' The expense detail lives on frmD, in one grid per year. Grid row r maps to
                ' subitem r + 23: row 0 is subitem 23 and row 42 is subitem 65. The same layout
                ' applies in the previous-year and year-before lists below.
                frmD.dgGastos.Item(1, 0).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(23).Text
                ' Each detail grid needs at least 43 rows, 0 to 42, already in place, or the row
                ' index raises an out-of-range error. LimpiarTope calls frmD.Grid right after
                ' clearing these grids, and these reads depend on the rows existing at that point.
                frmD.dgGastos.Item(1, 1).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(24).Text
                frmD.dgGastos.Item(1, 2).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(25).Text
                frmD.dgGastos.Item(1, 3).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(26).Text
                frmD.dgGastos.Item(1, 4).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(27).Text
                frmD.dgGastos.Item(1, 5).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(28).Text
                frmD.dgGastos.Item(1, 6).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(29).Text
                frmD.dgGastos.Item(1, 7).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(30).Text
                frmD.dgGastos.Item(1, 8).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(31).Text
                frmD.dgGastos.Item(1, 9).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(32).Text
                ' Row 10 reads subitem 33, that is 10 plus the offset of 23.
                frmD.dgGastos.Item(1, 10).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(33).Text
                frmD.dgGastos.Item(1, 11).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(34).Text
                frmD.dgGastos.Item(1, 12).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(35).Text
                frmD.dgGastos.Item(1, 13).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(36).Text
                frmD.dgGastos.Item(1, 14).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(37).Text
                frmD.dgGastos.Item(1, 15).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(38).Text
                frmD.dgGastos.Item(1, 16).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(39).Text
                frmD.dgGastos.Item(1, 17).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(40).Text
                frmD.dgGastos.Item(1, 18).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(41).Text
                frmD.dgGastos.Item(1, 19).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(42).Text
                frmD.dgGastos.Item(1, 20).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(43).Text
                frmD.dgGastos.Item(1, 21).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(44).Text
                frmD.dgGastos.Item(1, 22).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(45).Text
                frmD.dgGastos.Item(1, 23).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(46).Text
                ' Row 24 reads subitem 47, by the same offset of 23.
                frmD.dgGastos.Item(1, 24).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(47).Text
                frmD.dgGastos.Item(1, 25).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(48).Text
                frmD.dgGastos.Item(1, 26).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(49).Text
                frmD.dgGastos.Item(1, 27).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(50).Text
                frmD.dgGastos.Item(1, 28).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(51).Text
                frmD.dgGastos.Item(1, 29).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(52).Text
                frmD.dgGastos.Item(1, 30).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(53).Text
                frmD.dgGastos.Item(1, 31).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(54).Text
                frmD.dgGastos.Item(1, 32).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(55).Text
                frmD.dgGastos.Item(1, 33).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(56).Text
                frmD.dgGastos.Item(1, 34).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(57).Text
                frmD.dgGastos.Item(1, 35).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(58).Text
                frmD.dgGastos.Item(1, 36).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(59).Text
                frmD.dgGastos.Item(1, 37).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(60).Text
                frmD.dgGastos.Item(1, 38).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(61).Text
                frmD.dgGastos.Item(1, 39).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(62).Text
                frmD.dgGastos.Item(1, 40).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(63).Text
                frmD.dgGastos.Item(1, 41).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(64).Text
                ' Row 42, the last detail row, reads subitem 65. The very next subitem begins the
                ' extra-expense pairs.
                frmD.dgGastos.Item(1, 42).Value = lvNegocios.Items.Item(intIndiceLocal).SubItems(65).Text
                frmD.txtGasto1.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(66).Text
                ' Val turns the stored text into a number and yields 0 when the text has no
                ' leading number. The NumericUpDown rejects a value outside its Minimum and
                ' Maximum with an exception, so stored amounts must lie in that range.
                frmD.nudGasto1.Value = Val(lvNegocios.Items.Item(intIndiceLocal).SubItems(67).Text)
                frmD.txtGasto2.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(68).Text
                ' Val reads digits until the first character it cannot use. So "1,000" gives 1 and
                ' "25abc" gives 25, while text with no leading digits, such as "" or "abc", gives
                ' 0. The up-down control then receives that number, not the stored text.
                frmD.nudGasto2.Value = Val(lvNegocios.Items.Item(intIndiceLocal).SubItems(69).Text)
                frmD.txtGasto3.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(70).Text
                ' The Double returned by Val becomes a Decimal when assigned to Value, so "12.75"
                ' arrives as 12.75.
                frmD.nudGasto3.Value = Val(lvNegocios.Items.Item(intIndiceLocal).SubItems(71).Text)
                frmD.txtGasto4.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(72).Text
                frmD.nudGasto4.Value = Val(lvNegocios.Items.Item(intIndiceLocal).SubItems(73).Text)
                frmD.txtGasto5.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(74).Text
                frmD.nudGasto5.Value = Val(lvNegocios.Items.Item(intIndiceLocal).SubItems(75).Text)
                frmD.txtGasto6.Text = lvNegocios.Items.Item(intIndiceLocal).SubItems(76).Text
                ' The sixth amount, at subitem 77, is the highest subitem index this handler reads
                ' or writes in any list.
                frmD.nudGasto6.Value = Val(lvNegocios.Items.Item(intIndiceLocal).SubItems(77).Text)

                ' Previous-year detail, read from lvNegocioAnt with the same subitem layout as the
                ' current year.
                frmD.dgGastoAnt.Item(1, 0).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(23).Text
                ' The previous-year grid is filled from lvNegocioAnt at the same index. The
                ' business at intIndiceLocal in that list must be the same one that lvNegocios
                ' holds there.
                frmD.dgGastoAnt.Item(1, 1).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(24).Text
                frmD.dgGastoAnt.Item(1, 2).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(25).Text
                frmD.dgGastoAnt.Item(1, 3).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(26).Text
                frmD.dgGastoAnt.Item(1, 4).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(27).Text
                frmD.dgGastoAnt.Item(1, 5).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(28).Text
                frmD.dgGastoAnt.Item(1, 6).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(29).Text
                frmD.dgGastoAnt.Item(1, 7).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(30).Text
                frmD.dgGastoAnt.Item(1, 8).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(31).Text
                frmD.dgGastoAnt.Item(1, 9).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(32).Text
                frmD.dgGastoAnt.Item(1, 10).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(33).Text
                frmD.dgGastoAnt.Item(1, 11).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(34).Text
                frmD.dgGastoAnt.Item(1, 12).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(35).Text
                ' Row 13 reads subitem 36, the same offset of 23 as in the current year.
                frmD.dgGastoAnt.Item(1, 13).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(36).Text
                frmD.dgGastoAnt.Item(1, 14).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(37).Text
                frmD.dgGastoAnt.Item(1, 15).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(38).Text
                frmD.dgGastoAnt.Item(1, 16).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(39).Text
                frmD.dgGastoAnt.Item(1, 17).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(40).Text
                frmD.dgGastoAnt.Item(1, 18).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(41).Text
                frmD.dgGastoAnt.Item(1, 19).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(42).Text
                frmD.dgGastoAnt.Item(1, 20).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(43).Text
                frmD.dgGastoAnt.Item(1, 21).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(44).Text
                frmD.dgGastoAnt.Item(1, 22).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(45).Text
                frmD.dgGastoAnt.Item(1, 23).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(46).Text
                frmD.dgGastoAnt.Item(1, 24).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(47).Text
                frmD.dgGastoAnt.Item(1, 25).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(48).Text
                frmD.dgGastoAnt.Item(1, 26).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(49).Text
                frmD.dgGastoAnt.Item(1, 27).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(50).Text
                frmD.dgGastoAnt.Item(1, 28).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(51).Text
                frmD.dgGastoAnt.Item(1, 29).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(52).Text
                frmD.dgGastoAnt.Item(1, 30).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(53).Text
                frmD.dgGastoAnt.Item(1, 31).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(54).Text
                frmD.dgGastoAnt.Item(1, 32).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(55).Text
                frmD.dgGastoAnt.Item(1, 33).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(56).Text
                frmD.dgGastoAnt.Item(1, 34).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(57).Text
                frmD.dgGastoAnt.Item(1, 35).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(58).Text
                frmD.dgGastoAnt.Item(1, 36).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(59).Text
                frmD.dgGastoAnt.Item(1, 37).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(60).Text
                frmD.dgGastoAnt.Item(1, 38).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(61).Text
                frmD.dgGastoAnt.Item(1, 39).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(62).Text
                frmD.dgGastoAnt.Item(1, 40).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(63).Text
                frmD.dgGastoAnt.Item(1, 41).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(64).Text
                ' Row 42 of the previous-year grid reads subitem 65, the end of that year's detail
                ' block.
                frmD.dgGastoAnt.Item(1, 42).Value = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(65).Text
                ' Previous-year extra lines, with the same label and amount pairs at subitems 66
                ' to 77.
                frmD.txtGastoAnt1.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(66).Text
                ' The previous-year amount goes through Val in the same way, so blank or
                ' non-numeric text loads as 0.
                frmD.nudGastoAnt1.Value = Val(lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(67).Text)
                frmD.txtGastoAnt2.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(68).Text
                frmD.nudGastoAnt2.Value = Val(lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(69).Text)
                frmD.txtGastoAnt3.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(70).Text
                frmD.nudGastoAnt3.Value = Val(lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(71).Text)
                frmD.txtGastoAnt4.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(72).Text
                frmD.nudGastoAnt4.Value = Val(lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(73).Text)
                frmD.txtGastoAnt5.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(74).Text
                frmD.nudGastoAnt5.Value = Val(lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(75).Text)
                frmD.txtGastoAnt6.Text = lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(76).Text
                ' This pair at subitems 76 and 77 completes the previous-year record.
                frmD.nudGastoAnt6.Value = Val(lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(77).Text)


                ' Year-before detail, read from lvNegocioAntAnt with the same subitem layout.
                frmD.dgGastoAntAnt.Item(1, 0).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(23).Text
                frmD.dgGastoAntAnt.Item(1, 1).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(24).Text
                frmD.dgGastoAntAnt.Item(1, 2).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(25).Text
                frmD.dgGastoAntAnt.Item(1, 3).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(26).Text
                frmD.dgGastoAntAnt.Item(1, 4).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(27).Text
                frmD.dgGastoAntAnt.Item(1, 5).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(28).Text
                frmD.dgGastoAntAnt.Item(1, 6).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(29).Text
                frmD.dgGastoAntAnt.Item(1, 7).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(30).Text
                frmD.dgGastoAntAnt.Item(1, 8).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(31).Text
                frmD.dgGastoAntAnt.Item(1, 9).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(32).Text
                frmD.dgGastoAntAnt.Item(1, 10).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(33).Text
                frmD.dgGastoAntAnt.Item(1, 11).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(34).Text
                frmD.dgGastoAntAnt.Item(1, 12).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(35).Text
                ' Row 12 of the year-before grid reads subitem 35.
                frmD.dgGastoAntAnt.Item(1, 13).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(36).Text
                frmD.dgGastoAntAnt.Item(1, 14).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(37).Text
                frmD.dgGastoAntAnt.Item(1, 15).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(38).Text
                frmD.dgGastoAntAnt.Item(1, 16).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(39).Text
                frmD.dgGastoAntAnt.Item(1, 17).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(40).Text
                frmD.dgGastoAntAnt.Item(1, 18).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(41).Text
                frmD.dgGastoAntAnt.Item(1, 19).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(42).Text
                frmD.dgGastoAntAnt.Item(1, 20).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(43).Text
                frmD.dgGastoAntAnt.Item(1, 21).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(44).Text
                frmD.dgGastoAntAnt.Item(1, 22).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(45).Text
                frmD.dgGastoAntAnt.Item(1, 23).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(46).Text
                frmD.dgGastoAntAnt.Item(1, 24).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(47).Text
                frmD.dgGastoAntAnt.Item(1, 25).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(48).Text
                frmD.dgGastoAntAnt.Item(1, 26).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(49).Text
                frmD.dgGastoAntAnt.Item(1, 27).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(50).Text
                frmD.dgGastoAntAnt.Item(1, 28).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(51).Text
                frmD.dgGastoAntAnt.Item(1, 29).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(52).Text
                frmD.dgGastoAntAnt.Item(1, 30).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(53).Text
                frmD.dgGastoAntAnt.Item(1, 31).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(54).Text
                frmD.dgGastoAntAnt.Item(1, 32).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(55).Text
                frmD.dgGastoAntAnt.Item(1, 33).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(56).Text
                frmD.dgGastoAntAnt.Item(1, 34).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(57).Text
                frmD.dgGastoAntAnt.Item(1, 35).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(58).Text
                frmD.dgGastoAntAnt.Item(1, 36).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(59).Text
                frmD.dgGastoAntAnt.Item(1, 37).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(60).Text
                frmD.dgGastoAntAnt.Item(1, 38).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(61).Text
                frmD.dgGastoAntAnt.Item(1, 39).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(62).Text
                frmD.dgGastoAntAnt.Item(1, 40).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(63).Text
                frmD.dgGastoAntAnt.Item(1, 41).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(64).Text
                ' Row 42 of the year-before grid reads subitem 65.
                frmD.dgGastoAntAnt.Item(1, 42).Value = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(65).Text
                ' Year-before extra lines, with the same label and amount pairs at subitems 66 to
                ' 77.
                frmD.txtGastoAntAnt1.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(66).Text
                ' The year-before amounts also pass through Val, so "1,000" loads as 1 here too.
                frmD.nudGastoAntAnt1.Value = Val(lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(67).Text)
                frmD.txtGastoAntAnt2.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(68).Text
                frmD.nudGastoAntAnt2.Value = Val(lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(69).Text)
                frmD.txtGastoAntAnt3.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(70).Text
                frmD.nudGastoAntAnt3.Value = Val(lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(71).Text)
                frmD.txtGastoAntAnt4.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(72).Text
                frmD.nudGastoAntAnt4.Value = Val(lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(73).Text)
                frmD.txtGastoAntAnt5.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(74).Text
                frmD.nudGastoAntAnt5.Value = Val(lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(75).Text)
                frmD.txtGastoAntAnt6.Text = lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(76).Text
                ' After this line, all three years' detail and extra lines are in frmD, whichever
                ' tab is selected. The tab only decides what is locked below.
                frmD.nudGastoAntAnt6.Value = Val(lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(77).Text)


                ' Sums column 1 of the 43 detail rows (0 to 42) for each year. The cells hold the
                ' subitem strings just loaded, and Val converts them to numbers, a blank one to 0.
                ' The running total is an Integer, so each step is rounded. For example, "10.4"
                ' plus "10.4" gives 10, then 20.
                For i = 0 To 42
                    ' Val receives the cell's object here. Each cell was just set to subitem text,
                    ' so it holds a string, and a row whose subitem was saved blank adds 0.
                    intGastos += Val(frmD.dgGastos.Item(1, i).Value)
                    ' The Integer plus the Double is rounded half to even on assignment. A total
                    ' of 0 plus "2.5" gives 2, while 0 plus "3.5" gives 4.
                    intGastosAnt += Val(frmD.dgGastoAnt.Item(1, i).Value)
                    ' Each pass adds the same row number from all three grids, so row 5 of the
                    ' year-before grid is added in the same pass as row 5 of the current-year
                    ' grid.
                    intGastosAntAnt += Val(frmD.dgGastoAntAnt.Item(1, i).Value)
                Next

                ' Adds the six extra-expense amounts to each year's total. Total = 43 grid rows +
                ' 6 up-down values. For example, grid sum 500 plus extras 25 and 75 gives 600. The
                ' Decimal result is rounded back into the Integer, so it must stay within Integer
                ' range.
                intGastos = intGastos + frmD.nudGasto1.Value + frmD.nudGasto2.Value + frmD.nudGasto3.Value + frmD.nudGasto4.Value + frmD.nudGasto5.Value + frmD.nudGasto6.Value
                ' The up-down values are Decimal, so the whole sum is Decimal, and the assignment
                ' rounds it half to even back to an Integer. For example, 100 + 0.5 gives 100, and
                ' 100 + 1.5 gives 102.
                intGastosAnt = intGastosAnt + frmD.nudGastoAnt1.Value + frmD.nudGastoAnt2.Value + frmD.nudGastoAnt3.Value + frmD.nudGastoAnt4.Value + frmD.nudGastoAnt5.Value + frmD.nudGastoAnt6.Value
                ' The year-before total uses the same formula with its own six amounts. A sum
                ' outside Integer range raises an overflow error at this assignment.
                intGastosAntAnt = intGastosAntAnt + frmD.nudGastoAntAnt1.Value + frmD.nudGastoAntAnt2.Value + frmD.nudGastoAntAnt3.Value + frmD.nudGastoAntAnt4.Value + frmD.nudGastoAntAnt5.Value + frmD.nudGastoAntAnt6.Value

                ' When a year has any positive detail, its summary expense box is locked, so the
                ' total comes from the detail rather than from typing. A total of zero or less
                ' leaves the box open unless the tab case below locks it. Save turns all of these
                ' back on.
                If intGastos > 0 Then
                    ' Boxes are only disabled here, never enabled. A box already disabled before
                    ' this click stays disabled even when its total is zero or less.
                    Me.txtGastos.Enabled = False
                End If
                ' For example, a previous-year grid summing 300 with no extra amounts gives 300,
                ' which locks txtGastosAnt. An all-blank grid gives 0 and leaves the box as it
                ' was.
                If intGastosAnt > 0 Then
                    Me.txtGastosAnt.Enabled = False
                End If
                If intGastosAntAnt > 0 Then
                    Me.txtGastosAntAnt.Enabled = False
                End If

                ' Leaves only the selected year's sales, expense and cost boxes editable, along
                ' with that year's detail grid and extra-expense group. This mirrors the save,
                ' which writes back only this year. The tab index is kept as edit starts, so the
                ' save agrees with it even if another tab is selected in between.
                intAñoEdit = tabAños.SelectedIndex
                ' An index other than 0, 1 or 2, such as -1, matches no case. Then nothing is
                ' locked here, and the save branch writes no per-year column.
                Select Case intAñoEdit
                    Case 0
                        ' Tab 0 is the current year. The previous and the year-before columns are
                        ' locked.
                        txtCostoAnt.Enabled = False
                        txtCostoAntAnt.Enabled = False
                        txtGastosAnt.Enabled = False
                        txtGastosAntAnt.Enabled = False
                        txtVentasNetasAnt.Enabled = False
                        txtVentasNetasAntAnt.Enabled = False

                        ' The current-year grid and group are not touched here, so they keep
                        ' whatever state they had. The save branch is what sets all three grids
                        ' editable again.
                        frmD.dgGastoAnt.ReadOnly = True
                        frmD.dgGastoAntAnt.ReadOnly = True
                        frmD.gbOtrosGastoAnt.Enabled = False
                        frmD.gbOtrosGastoAntAnt.Enabled = False
                    ' Here txtGastos is disabled whatever its total. txtGastosAnt stays open
                    ' unless its own detail total locked it above.
                    Case 1
                        ' Tab 1 is the previous year. The current and the year-before columns are
                        ' locked.
                        txtCosto.Enabled = False
                        txtCostoAntAnt.Enabled = False
                        txtGastos.Enabled = False
                        txtGastosAntAnt.Enabled = False
                        txtVentasNetas.Enabled = False
                        txtVentasNetasAntAnt.Enabled = False

                        ' These are frmD's own controls, so the read-only and disabled settings
                        ' are in force whenever the detail dialog is next opened through
                        ' cmdDetalleG_Click.
                        frmD.dgGastos.ReadOnly = True
                        frmD.dgGastoAntAnt.ReadOnly = True
                        frmD.gbOtrosGastos.Enabled = False
                        frmD.gbOtrosGastoAntAnt.Enabled = False
                    Case 2
                        ' Tab 2 is the year before the previous one. The current and previous
                        ' columns are locked.
                        txtCosto.Enabled = False
                        ' Only the year-before cost, expense and sales boxes stay open for tab 2.
                        ' txtGastosAntAnt stays open unless its detail total locked it.
                        txtCostoAnt.Enabled = False
                        txtGastos.Enabled = False
                        txtGastosAnt.Enabled = False
                        txtVentasNetas.Enabled = False
                        txtVentasNetasAnt.Enabled = False

                        ' Both the current-year and previous-year detail grids become read-only.
                        ' Only dgGastoAntAnt and its group remain editable in the dialog.
                        frmD.dgGastoAnt.ReadOnly = True
                        frmD.dgGastos.ReadOnly = True
                        frmD.gbOtrosGastoAnt.Enabled = False
                        frmD.gbOtrosGastos.Enabled = False
                End Select
            End If
        Else
            ' Nothing is written unless blnValido is still True after Validacion runs. On failure
            ' the form stays in edit mode with the lists, Add and Delete still locked, so the user
            ' can correct the inputs and click again.
            Dim blnValido As Boolean = True
            Validacion(blnValido)
            If blnValido Then

                ' The type is written to all three years, so one business never has different
                ' types per year. If neither option is checked, the stored type text is left as it
                ' was.
                If optPropio.Checked = True Then
                    ' A ListViewItem's Text is its first subitem, SubItems(0). That is why the
                    ' type occupies subitem 0 and the shared fields start at subitem 1.
                    lvNegocios.Items.Item(intIndiceLocal).Text = "Negocio Propio"
                    lvNegocioAnt.Items.Item(intIndiceLocal).Text = "Negocio Propio"
                    lvNegocioAntAnt.Items.Item(intIndiceLocal).Text = "Negocio Propio"
                ElseIf optCorporacion.Checked = True Then
                    ' The accented "Corporación" written here must match the Case label in the
                    ' load branch character for character. Otherwise the next edit would check
                    ' neither option.
                    lvNegocios.Items.Item(intIndiceLocal).Text = "Corporación"
                    lvNegocioAnt.Items.Item(intIndiceLocal).Text = "Corporación"
                    lvNegocioAntAnt.Items.Item(intIndiceLocal).Text = "Corporación"
                End If


                ' Name, description, town and both liability figures are shared fields. They are
                ' written identically to all three lists and read back only from the current-year
                ' list.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(1).Text = Trim(txtNombre.Text)
                ' Trim drops leading and trailing spaces before storing, so "  ABC  " is saved as
                ' "ABC" in each of the three lists.
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(1).Text = Trim(txtNombre.Text)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(1).Text = Trim(txtNombre.Text)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(2).Text = Trim(txtDescripcion.Text)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(2).Text = Trim(txtDescripcion.Text)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(2).Text = Trim(txtDescripcion.Text)
                ' The town is saved from whatever the combo's Text shows at this moment. It is not
                ' checked against the combo's items here.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(3).Text = Trim(cbPueblo.Text)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(3).Text = Trim(cbPueblo.Text)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(3).Text = Trim(cbPueblo.Text)
                ' Liability amounts are stored as trimmed text, and no number conversion happens
                ' during the save.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(4).Text = Trim(txtPasivosCorrientes.Text)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(4).Text = Trim(txtPasivosCorrientes.Text)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(4).Text = Trim(txtPasivosCorrientes.Text)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(5).Text = Trim(txtDeudasLargoPlazo.Text)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(5).Text = Trim(txtDeudasLargoPlazo.Text)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(5).Text = Trim(txtDeudasLargoPlazo.Text)

                ' Only the year whose tab was selected when editing began has its sales,
                ' expenses, cost and expense detail written back. The other two years keep what
                ' they had, even though their values were loaded into the inputs. The locking by
                ' tab in the load branch must match this case for case. Otherwise edits made in a
                ' year's inputs would be silently dropped.
                Select Case intAñoEdit
                    ' Case 0 writes only lvNegocios. lvNegocioAnt and lvNegocioAntAnt keep their
                    ' own subitems 6 to 8 and 23 to 77 untouched.
                    Case 0
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(6).Text = Trim(txtVentasNetas.Text)
                        ' The expense summary is taken from txtGastos as displayed and is not
                        ' recomputed from the detail grid. So a detail total that differs from the
                        ' box does not show up in subitem 7.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(7).Text = Trim(txtGastos.Text)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(8).Text = Trim(txtCosto.Text)
                        ' Trim turns an empty cell (Nothing) into an empty string, so blank detail
                        ' rows are stored as "" rather than failing.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(23).Text = Trim(frmD.dgGastos.Item(1, 0).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(24).Text = Trim(frmD.dgGastos.Item(1, 1).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(25).Text = Trim(frmD.dgGastos.Item(1, 2).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(26).Text = Trim(frmD.dgGastos.Item(1, 3).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(27).Text = Trim(frmD.dgGastos.Item(1, 4).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(28).Text = Trim(frmD.dgGastos.Item(1, 5).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(29).Text = Trim(frmD.dgGastos.Item(1, 6).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(30).Text = Trim(frmD.dgGastos.Item(1, 7).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(31).Text = Trim(frmD.dgGastos.Item(1, 8).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(32).Text = Trim(frmD.dgGastos.Item(1, 9).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(33).Text = Trim(frmD.dgGastos.Item(1, 10).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(34).Text = Trim(frmD.dgGastos.Item(1, 11).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(35).Text = Trim(frmD.dgGastos.Item(1, 12).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(36).Text = Trim(frmD.dgGastos.Item(1, 13).Value)
                        ' Row 14 goes to subitem 37, by the same offset of 23 used when loading.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(37).Text = Trim(frmD.dgGastos.Item(1, 14).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(38).Text = Trim(frmD.dgGastos.Item(1, 15).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(39).Text = Trim(frmD.dgGastos.Item(1, 16).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(40).Text = Trim(frmD.dgGastos.Item(1, 17).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(41).Text = Trim(frmD.dgGastos.Item(1, 18).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(42).Text = Trim(frmD.dgGastos.Item(1, 19).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(43).Text = Trim(frmD.dgGastos.Item(1, 20).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(44).Text = Trim(frmD.dgGastos.Item(1, 21).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(45).Text = Trim(frmD.dgGastos.Item(1, 22).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(46).Text = Trim(frmD.dgGastos.Item(1, 23).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(47).Text = Trim(frmD.dgGastos.Item(1, 24).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(48).Text = Trim(frmD.dgGastos.Item(1, 25).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(49).Text = Trim(frmD.dgGastos.Item(1, 26).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(50).Text = Trim(frmD.dgGastos.Item(1, 27).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(51).Text = Trim(frmD.dgGastos.Item(1, 28).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(52).Text = Trim(frmD.dgGastos.Item(1, 29).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(53).Text = Trim(frmD.dgGastos.Item(1, 30).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(54).Text = Trim(frmD.dgGastos.Item(1, 31).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(55).Text = Trim(frmD.dgGastos.Item(1, 32).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(56).Text = Trim(frmD.dgGastos.Item(1, 33).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(57).Text = Trim(frmD.dgGastos.Item(1, 34).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(58).Text = Trim(frmD.dgGastos.Item(1, 35).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(59).Text = Trim(frmD.dgGastos.Item(1, 36).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(60).Text = Trim(frmD.dgGastos.Item(1, 37).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(61).Text = Trim(frmD.dgGastos.Item(1, 38).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(62).Text = Trim(frmD.dgGastos.Item(1, 39).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(63).Text = Trim(frmD.dgGastos.Item(1, 40).Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(64).Text = Trim(frmD.dgGastos.Item(1, 41).Value)
                        ' Row 42 goes to subitem 65, which closes the current-year detail block.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(65).Text = Trim(frmD.dgGastos.Item(1, 42).Value)
                        ' The up-down amounts are stored as text and read back through Val on the
                        ' next edit.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(66).Text = Trim(frmD.txtGasto1.Text)
                        ' Trim converts the Decimal to its string form first, so 25 is stored as
                        ' "25", which Val reads back as 25 on the next edit.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(67).Text = Trim(frmD.nudGasto1.Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(68).Text = Trim(frmD.txtGasto2.Text)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(69).Text = Trim(frmD.nudGasto2.Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(70).Text = Trim(frmD.txtGasto3.Text)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(71).Text = Trim(frmD.nudGasto3.Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(72).Text = Trim(frmD.txtGasto4.Text)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(73).Text = Trim(frmD.nudGasto4.Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(74).Text = Trim(frmD.txtGasto5.Text)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(75).Text = Trim(frmD.nudGasto5.Value)
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(76).Text = Trim(frmD.txtGasto6.Text)
                        ' The last current-year pair ends at subitem 77.
                        lvNegocios.Items.Item(intIndiceLocal).SubItems(77).Text = Trim(frmD.nudGasto6.Value)
                    Case 1
                        ' Previous-year columns, written only when tab 1 is selected.
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(6).Text = Trim(txtVentasNetasAnt.Text)
                        ' As in case 0, the previous-year expense summary is the box text,
                        ' independent of the previous-year detail sum.
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(7).Text = Trim(txtGastosAnt.Text)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(8).Text = Trim(txtCostoAnt.Text)
                        ' Previous-year detail rows go to the same subitems 23 to 65 used for the
                        ' current year, but only in lvNegocioAnt.
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(23).Text = Trim(frmD.dgGastoAnt.Item(1, 0).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(24).Text = Trim(frmD.dgGastoAnt.Item(1, 1).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(25).Text = Trim(frmD.dgGastoAnt.Item(1, 2).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(26).Text = Trim(frmD.dgGastoAnt.Item(1, 3).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(27).Text = Trim(frmD.dgGastoAnt.Item(1, 4).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(28).Text = Trim(frmD.dgGastoAnt.Item(1, 5).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(29).Text = Trim(frmD.dgGastoAnt.Item(1, 6).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(30).Text = Trim(frmD.dgGastoAnt.Item(1, 7).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(31).Text = Trim(frmD.dgGastoAnt.Item(1, 8).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(32).Text = Trim(frmD.dgGastoAnt.Item(1, 9).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(33).Text = Trim(frmD.dgGastoAnt.Item(1, 10).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(34).Text = Trim(frmD.dgGastoAnt.Item(1, 11).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(35).Text = Trim(frmD.dgGastoAnt.Item(1, 12).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(36).Text = Trim(frmD.dgGastoAnt.Item(1, 13).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(37).Text = Trim(frmD.dgGastoAnt.Item(1, 14).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(38).Text = Trim(frmD.dgGastoAnt.Item(1, 15).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(39).Text = Trim(frmD.dgGastoAnt.Item(1, 16).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(40).Text = Trim(frmD.dgGastoAnt.Item(1, 17).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(41).Text = Trim(frmD.dgGastoAnt.Item(1, 18).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(42).Text = Trim(frmD.dgGastoAnt.Item(1, 19).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(43).Text = Trim(frmD.dgGastoAnt.Item(1, 20).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(44).Text = Trim(frmD.dgGastoAnt.Item(1, 21).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(45).Text = Trim(frmD.dgGastoAnt.Item(1, 22).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(46).Text = Trim(frmD.dgGastoAnt.Item(1, 23).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(47).Text = Trim(frmD.dgGastoAnt.Item(1, 24).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(48).Text = Trim(frmD.dgGastoAnt.Item(1, 25).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(49).Text = Trim(frmD.dgGastoAnt.Item(1, 26).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(50).Text = Trim(frmD.dgGastoAnt.Item(1, 27).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(51).Text = Trim(frmD.dgGastoAnt.Item(1, 28).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(52).Text = Trim(frmD.dgGastoAnt.Item(1, 29).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(53).Text = Trim(frmD.dgGastoAnt.Item(1, 30).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(54).Text = Trim(frmD.dgGastoAnt.Item(1, 31).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(55).Text = Trim(frmD.dgGastoAnt.Item(1, 32).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(56).Text = Trim(frmD.dgGastoAnt.Item(1, 33).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(57).Text = Trim(frmD.dgGastoAnt.Item(1, 34).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(58).Text = Trim(frmD.dgGastoAnt.Item(1, 35).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(59).Text = Trim(frmD.dgGastoAnt.Item(1, 36).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(60).Text = Trim(frmD.dgGastoAnt.Item(1, 37).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(61).Text = Trim(frmD.dgGastoAnt.Item(1, 38).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(62).Text = Trim(frmD.dgGastoAnt.Item(1, 39).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(63).Text = Trim(frmD.dgGastoAnt.Item(1, 40).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(64).Text = Trim(frmD.dgGastoAnt.Item(1, 41).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(65).Text = Trim(frmD.dgGastoAnt.Item(1, 42).Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(66).Text = Trim(frmD.txtGastoAnt1.Text)
                        ' Previous-year amounts are stored as text, the same way as the current
                        ' year's.
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(67).Text = Trim(frmD.nudGastoAnt1.Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(68).Text = Trim(frmD.txtGastoAnt2.Text)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(69).Text = Trim(frmD.nudGastoAnt2.Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(70).Text = Trim(frmD.txtGastoAnt3.Text)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(71).Text = Trim(frmD.nudGastoAnt3.Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(72).Text = Trim(frmD.txtGastoAnt4.Text)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(73).Text = Trim(frmD.nudGastoAnt4.Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(74).Text = Trim(frmD.txtGastoAnt5.Text)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(75).Text = Trim(frmD.nudGastoAnt5.Value)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(76).Text = Trim(frmD.txtGastoAnt6.Text)
                        lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(77).Text = Trim(frmD.nudGastoAnt6.Value)
                    Case 2
                        ' Year-before columns, written only when tab 2 is selected.
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(6).Text = Trim(txtVentasNetasAntAnt.Text)
                        ' The year-before expense summary is likewise taken as typed, after
                        ' trimming.
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(7).Text = Trim(txtGastosAntAnt.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(8).Text = Trim(txtCostoAntAnt.Text)
                        ' Row 0 of the year-before grid is stored at subitem 23 of
                        ' lvNegocioAntAnt, mirroring the load.
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(23).Text = Trim(frmD.dgGastoAntAnt.Item(1, 0).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(24).Text = Trim(frmD.dgGastoAntAnt.Item(1, 1).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(25).Text = Trim(frmD.dgGastoAntAnt.Item(1, 2).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(26).Text = Trim(frmD.dgGastoAntAnt.Item(1, 3).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(27).Text = Trim(frmD.dgGastoAntAnt.Item(1, 4).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(28).Text = Trim(frmD.dgGastoAntAnt.Item(1, 5).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(29).Text = Trim(frmD.dgGastoAntAnt.Item(1, 6).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(30).Text = Trim(frmD.dgGastoAntAnt.Item(1, 7).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(31).Text = Trim(frmD.dgGastoAntAnt.Item(1, 8).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(32).Text = Trim(frmD.dgGastoAntAnt.Item(1, 9).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(33).Text = Trim(frmD.dgGastoAntAnt.Item(1, 10).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(34).Text = Trim(frmD.dgGastoAntAnt.Item(1, 11).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(35).Text = Trim(frmD.dgGastoAntAnt.Item(1, 12).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(36).Text = Trim(frmD.dgGastoAntAnt.Item(1, 13).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(37).Text = Trim(frmD.dgGastoAntAnt.Item(1, 14).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(38).Text = Trim(frmD.dgGastoAntAnt.Item(1, 15).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(39).Text = Trim(frmD.dgGastoAntAnt.Item(1, 16).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(40).Text = Trim(frmD.dgGastoAntAnt.Item(1, 17).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(41).Text = Trim(frmD.dgGastoAntAnt.Item(1, 18).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(42).Text = Trim(frmD.dgGastoAntAnt.Item(1, 19).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(43).Text = Trim(frmD.dgGastoAntAnt.Item(1, 20).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(44).Text = Trim(frmD.dgGastoAntAnt.Item(1, 21).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(45).Text = Trim(frmD.dgGastoAntAnt.Item(1, 22).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(46).Text = Trim(frmD.dgGastoAntAnt.Item(1, 23).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(47).Text = Trim(frmD.dgGastoAntAnt.Item(1, 24).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(48).Text = Trim(frmD.dgGastoAntAnt.Item(1, 25).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(49).Text = Trim(frmD.dgGastoAntAnt.Item(1, 26).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(50).Text = Trim(frmD.dgGastoAntAnt.Item(1, 27).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(51).Text = Trim(frmD.dgGastoAntAnt.Item(1, 28).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(52).Text = Trim(frmD.dgGastoAntAnt.Item(1, 29).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(53).Text = Trim(frmD.dgGastoAntAnt.Item(1, 30).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(54).Text = Trim(frmD.dgGastoAntAnt.Item(1, 31).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(55).Text = Trim(frmD.dgGastoAntAnt.Item(1, 32).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(56).Text = Trim(frmD.dgGastoAntAnt.Item(1, 33).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(57).Text = Trim(frmD.dgGastoAntAnt.Item(1, 34).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(58).Text = Trim(frmD.dgGastoAntAnt.Item(1, 35).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(59).Text = Trim(frmD.dgGastoAntAnt.Item(1, 36).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(60).Text = Trim(frmD.dgGastoAntAnt.Item(1, 37).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(61).Text = Trim(frmD.dgGastoAntAnt.Item(1, 38).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(62).Text = Trim(frmD.dgGastoAntAnt.Item(1, 39).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(63).Text = Trim(frmD.dgGastoAntAnt.Item(1, 40).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(64).Text = Trim(frmD.dgGastoAntAnt.Item(1, 41).Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(65).Text = Trim(frmD.dgGastoAntAnt.Item(1, 42).Value)
                        ' The year-before label and amount pairs fill subitems 66 to 77, the same
                        ' layout as the other years.
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(66).Text = Trim(frmD.txtGastoAntAnt1.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(67).Text = Trim(frmD.nudGastoAntAnt1.Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(68).Text = Trim(frmD.txtGastoAntAnt2.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(69).Text = Trim(frmD.nudGastoAntAnt2.Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(70).Text = Trim(frmD.txtGastoAntAnt3.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(71).Text = Trim(frmD.nudGastoAntAnt3.Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(72).Text = Trim(frmD.txtGastoAntAnt4.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(73).Text = Trim(frmD.nudGastoAntAnt4.Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(74).Text = Trim(frmD.txtGastoAntAnt5.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(75).Text = Trim(frmD.nudGastoAntAnt5.Value)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(76).Text = Trim(frmD.txtGastoAntAnt6.Text)
                        lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(77).Text = Trim(frmD.nudGastoAntAnt6.Value)
                End Select

                ' Asset lines are saved for every year, whichever tab is selected, unlike sales,
                ' costs and expense detail. Subitems 9 to 22 in the three lists therefore always
                ' end up equal after a save.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(9).Text = Trim(dgActivos.Item(1, 0).Value)
                ' Row 0 of dgActivos goes to subitem 9, and each row r is stored at r + 9, the
                ' inverse of the load mapping. These writes run after the per-year case, whichever
                ' tab was recorded.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(10).Text = Trim(dgActivos.Item(1, 1).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(11).Text = Trim(dgActivos.Item(1, 2).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(12).Text = Trim(dgActivos.Item(1, 3).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(13).Text = Trim(dgActivos.Item(1, 4).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(14).Text = Trim(dgActivos.Item(1, 5).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(15).Text = Trim(dgActivos.Item(1, 6).Value)
                ' Row 7 goes to subitem 16.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(16).Text = Trim(dgActivos.Item(1, 7).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(17).Text = Trim(dgActivos.Item(1, 8).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(18).Text = Trim(dgActivos.Item(1, 9).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(19).Text = Trim(dgActivos.Item(1, 10).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(20).Text = Trim(dgActivos.Item(1, 11).Value)
                lvNegocios.Items.Item(intIndiceLocal).SubItems(21).Text = Trim(dgActivos.Item(1, 12).Value)
                ' Row 13 goes to subitem 22, the last asset value in the current-year list.
                lvNegocios.Items.Item(intIndiceLocal).SubItems(22).Text = Trim(dgActivos.Item(1, 13).Value)

                ' Same fourteen grid values as the block above, repeated so the previous-year list
                ' cannot drift from the current one.
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(9).Text = Trim(dgActivos.Item(1, 0).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(10).Text = Trim(dgActivos.Item(1, 1).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(11).Text = Trim(dgActivos.Item(1, 2).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(12).Text = Trim(dgActivos.Item(1, 3).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(13).Text = Trim(dgActivos.Item(1, 4).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(14).Text = Trim(dgActivos.Item(1, 5).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(15).Text = Trim(dgActivos.Item(1, 6).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(16).Text = Trim(dgActivos.Item(1, 7).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(17).Text = Trim(dgActivos.Item(1, 8).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(18).Text = Trim(dgActivos.Item(1, 9).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(19).Text = Trim(dgActivos.Item(1, 10).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(20).Text = Trim(dgActivos.Item(1, 11).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(21).Text = Trim(dgActivos.Item(1, 12).Value)
                lvNegocioAnt.Items.Item(intIndiceLocal).SubItems(22).Text = Trim(dgActivos.Item(1, 13).Value)

                ' The year-before list gets the same fourteen cells, so all three copies are
                ' trimmed strings taken from the same grid values.
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(9).Text = Trim(dgActivos.Item(1, 0).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(10).Text = Trim(dgActivos.Item(1, 1).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(11).Text = Trim(dgActivos.Item(1, 2).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(12).Text = Trim(dgActivos.Item(1, 3).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(13).Text = Trim(dgActivos.Item(1, 4).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(14).Text = Trim(dgActivos.Item(1, 5).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(15).Text = Trim(dgActivos.Item(1, 6).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(16).Text = Trim(dgActivos.Item(1, 7).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(17).Text = Trim(dgActivos.Item(1, 8).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(18).Text = Trim(dgActivos.Item(1, 9).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(19).Text = Trim(dgActivos.Item(1, 10).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(20).Text = Trim(dgActivos.Item(1, 11).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(21).Text = Trim(dgActivos.Item(1, 12).Value)
                lvNegocioAntAnt.Items.Item(intIndiceLocal).SubItems(22).Text = Trim(dgActivos.Item(1, 13).Value)

                ' Restores the edit icon and tooltip and unlocks Add, Delete and the lists. This
                ' runs only after a successful save.
                cmdEdit.Image = My.Resources.pencil_icon1
                ' Both icons come from the project's resources. Swapping them is what shows which
                ' action the next click performs.
                Me.ToolTip1.SetToolTip(Me.cmdEdit, "Editar")
                cmdAdd.Enabled = True
                ' Delete comes back on while intIndiceLocal still points at the saved row.
                ' LimpiarTope, called below, does not change that index.
                cmdDelete.Enabled = True
                ' Once the lists are enabled, clicking a row in either prior-year list sets
                ' intIndiceLocal again for the next edit or delete.
                lvNegocios.Enabled = True
                lvNegocioAnt.Enabled = True
                lvNegocioAntAnt.Enabled = True

                ' Re-enables every year's detail grid and extra-expense group, undoing the locks
                ' set by tab when editing began.
                frmD.dgGastos.ReadOnly = False
                ' All three grids are set editable, including those the tab case did not lock.
                ' Setting ReadOnly to False on a grid that is already editable changes nothing.
                frmD.dgGastoAnt.ReadOnly = False
                frmD.dgGastoAntAnt.ReadOnly = False
                ' Enabling each group makes the label boxes and up-down controls inside it usable
                ' again, unless one of them has its own Enabled set to False.
                frmD.gbOtrosGastos.Enabled = True
                frmD.gbOtrosGastoAnt.Enabled = True
                frmD.gbOtrosGastoAntAnt.Enabled = True
                ' Re-enables all nine per-year boxes. This includes any expense box locked because
                ' its detail total was positive, so the next edit starts from a fully open state
                ' before its own locks apply.
                txtCosto.Enabled = True
                txtCostoAnt.Enabled = True
                txtCostoAntAnt.Enabled = True
                ' This also reopens a box that cmdDetalleG_Click had disabled for a positive
                ' total.
                txtGastos.Enabled = True
                txtGastosAnt.Enabled = True
                txtGastosAntAnt.Enabled = True
                txtVentasNetas.Enabled = True
                txtVentasNetasAnt.Enabled = True
                txtVentasNetasAntAnt.Enabled = True

                ' Cleared last, after all writes succeed, so an exception earlier leaves the form
                ' in edit mode.
                blnEdit = False
                ' LimpiarTope resets the inputs, the asset grid and frmD's detail, zeroes the
                ' totals it shares with cmdDetalleG_Click, and applies Demo again when strVersion
                ' is "Demo". It leaves intIndiceLocal as it is, so the index of the row just saved
                ' stays set.
                LimpiarTope()
            End If
        End If
    End Sub
End Class
