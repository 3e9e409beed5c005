' Validates the business form and keeps three parallel list views in step. Validacion checks the
' required text fields, fills blank numeric boxes with "0", then requires every numeric box and
' each of the 14 amounts in column 1 of dgActivos to parse as an Integer. It stops at the first
' failure with a message, puts the focus on the failing control and sets blnValid to False.
' Clicking a row in lvNegocios stores its index in intIndiceLocal, which enables Delete and Edit;
' cmdDelete_Click removes that index from all three list views and resets it to -1. Grid cells are
' rewritten as their displayed text when editing starts.
Option Explicit On

Partial Public Class frmNegocios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order (required fields, blank defaults, integer parsing, investment
    ''' type, grid rows 0 to 13), and only the first failure is reported. blnValid is only ever set
    ''' to False here, so the caller must set it to True before the call and read it afterward.
    ''' </summary>
    Private Sub Validacion(ByRef blnValid As Boolean)
        ' Trim makes a whitespace-only entry such as "   " count as empty, so it is rejected like
        ' a blank field.
        If Trim(txtNombre.Text) = "" Then
            MsgBox("Debe llenar la información del campo 'Nombre'.", MsgBoxStyle.Exclamation, "Negocios")
            txtNombre.Focus()
            blnValid = False
            Exit Sub
        End If

        If Trim(txtDescripcion.Text) = "" Then
            MsgBox("Debe llenar la información del campo 'Descripcion'.", MsgBoxStyle.Exclamation, "Negocios")
            txtDescripcion.Focus()
            blnValid = False
            Exit Sub
        End If

        ' Only the combo's Text is tested, so any non-blank text in cbPueblo satisfies this check.
        If Trim(cbPueblo.Text) = "" Then
            MsgBox("Debe escoger el pueblo correspondiente.", MsgBoxStyle.Exclamation, "Negocios")
            cbPueblo.Focus()
            blnValid = False
            Exit Sub
        End If

        ' Blank numeric boxes are turned into "0" before parsing, so leaving one empty is accepted
        ' and it holds 0 afterward. These replacements stay visible even if a later check fails.
        If Trim(txtPasivosCorrientes.Text) = "" Then
            txtPasivosCorrientes.Text = "0"
        End If

        If Trim(txtDeudasLargoPlazo.Text) = "" Then
            txtDeudasLargoPlazo.Text = "0"
        End If

        If Trim(txtVentasNetas.Text) = "" Then
            txtVentasNetas.Text = "0"
        End If

        If Trim(txtVentasNetasAnt.Text) = "" Then
            txtVentasNetasAnt.Text = "0"
        End If

        If Trim(txtVentasNetasAntAnt.Text) = "" Then
            txtVentasNetasAntAnt.Text = "0"
        End If

        If Trim(txtGastos.Text) = "" Then
            txtGastos.Text = "0"
        End If

        If Trim(txtGastosAnt.Text) = "" Then
            txtGastosAnt.Text = "0"
        End If

        If Trim(txtGastosAntAnt.Text) = "" Then
            txtGastosAntAnt.Text = "0"
        End If

        If Trim(txtCosto.Text) = "" Then
            txtCosto.Text = "0"
        End If

        If Trim(txtCostoAnt.Text) = "" Then
            txtCostoAnt.Text = "0"
        End If

        If Trim(txtCostoAntAnt.Text) = "" Then
            txtCostoAntAnt.Text = "0"
        End If

        ' intTest only receives the parsed value, which is discarded; only whether parsing
        ' succeeds matters. Integer.TryParse with default styles accepts a sign and surrounding
        ' spaces but not separators or decimals: " -42 " passes, while "1,000", "12.5" and
        ' "3000000000" (above 2,147,483,647) fail.
        Dim intTest As Integer

        If Not Integer.TryParse(txtPasivosCorrientes.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Pasivos Corrientes'.", MsgBoxStyle.Exclamation, "Negocios")
            ' The invalid entry is replaced by "0" before focusing, so the user sees a valid value
            ' and types the amount again.
            txtPasivosCorrientes.Text = "0"
            txtPasivosCorrientes.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtDeudasLargoPlazo.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Deudas a Largo Plazo'.", MsgBoxStyle.Exclamation, "Negocios")
            txtDeudasLargoPlazo.Text = "0"
            txtDeudasLargoPlazo.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtVentasNetas.Text, intTest) Then
            ' The caption of the tab holding the current period is appended, so the message names
            ' the period of the failing field. The Ant and AntAnt fields use TabAnt and TabAntAnt
            ' in the same way.
            MsgBox("Debe escribir un número entero en el campo 'Ventas Netas " + TabCorriente.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtVentasNetas.Text = "0"
            txtVentasNetas.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtVentasNetasAnt.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Ventas Netas " + TabAnt.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtVentasNetasAnt.Text = "0"
            txtVentasNetasAnt.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtVentasNetasAntAnt.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Ventas Netas " + TabAntAnt.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtVentasNetasAntAnt.Text = "0"
            txtVentasNetasAntAnt.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtGastos.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Gastos Operacionales " + TabCorriente.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtGastos.Text = "0"
            txtGastos.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtGastosAnt.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Gastos Operacionales " + TabAnt.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtGastosAnt.Text = "0"
            txtGastosAnt.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtGastosAntAnt.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Gastos Operacionales " + TabAntAnt.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtGastosAntAnt.Text = "0"
            txtGastosAntAnt.Focus()
            blnValid = False
            Exit Sub
        End If

        ' The cost fields are checked last among the text boxes, so with several bad entries the
        ' message always points at an earlier field such as sales or expenses first.
        If Not Integer.TryParse(txtCosto.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Costo de Ventas " + TabCorriente.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtCosto.Text = "0"
            txtCosto.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtCostoAnt.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Costo de Ventas " + TabAnt.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtCostoAnt.Text = "0"
            txtCostoAnt.Focus()
            blnValid = False
            Exit Sub
        End If

        If Not Integer.TryParse(txtCostoAntAnt.Text, intTest) Then
            MsgBox("Debe escribir un número entero en el campo 'Costo de Ventas " + TabAntAnt.Text + "'.", MsgBoxStyle.Exclamation, "Negocios")
            txtCostoAntAnt.Text = "0"
            txtCostoAntAnt.Focus()
            blnValid = False
            Exit Sub
        End If

        ' Both options are read (And does not short-circuit), and the check fails only when
        ' neither is checked.
        If optPropio.Checked = False And optCorporacion.Checked = False Then
            MsgBox("Debe escoger el tipo de inversión.", MsgBoxStyle.Exclamation, "Negocios")
            optPropio.Focus()
            blnValid = False
            Exit Sub
        End If


        'Efectivo
        If Not Integer.TryParse(dgActivos(1, 0).FormattedValue, intTest) Then
            ' Rows are checked by fixed index in column 1 of dgActivos, using FormattedValue (the
            ' text shown in the cell). Unlike the text boxes, grid amounts are not defaulted to 0
            ' first.
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Efectivo'.", MsgBoxStyle.Exclamation, "Negocios")
            ' The bad cell is set to Integer 0. The current cell is then moved to it before
            ' BeginEdit, because BeginEdit always edits the current cell. BeginEdit(True) selects
            ' the cell's text so typing replaces the 0. Starting the edit also runs
            ' dgActivos_CellBeginEdit, which turns that 0 into the text "0".
            dgActivos(1, 0).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 0)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Certificados de Depósito a Corto Plazo
        If Not Integer.TryParse(dgActivos(1, 1).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Certificados de Depósito'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 1).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 1)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Cuentas por Cobrar
        If Not Integer.TryParse(dgActivos(1, 2).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Cuentas por Cobrar'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 2).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 2)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Instrumentos Negociables
        If Not Integer.TryParse(dgActivos(1, 3).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Instrumentos Negociables'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 3).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 3)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Polizas de seguro
        If Not Integer.TryParse(dgActivos(1, 4).FormattedValue, intTest) Then
            ' Each asset row repeats the same four steps (reset to 0, make current, begin edit,
            ' mark invalid), differing only in the row index and the name in the message.
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Pólizas de Seguro (Cash Values)'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 4).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 4)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Muebles y enseres
        If Not Integer.TryParse(dgActivos(1, 5).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Muebles y Enseres'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 5).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 5)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Vehículos de motor
        If Not Integer.TryParse(dgActivos(1, 6).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Vehículos de Motor'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 6).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 6)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Inventario
        If Not Integer.TryParse(dgActivos(1, 7).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Inventario'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 7).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 7)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Gastos Pagados por Adelantado
        If Not Integer.TryParse(dgActivos(1, 8).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Gastos Pagados por Adelantado'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 8).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 8)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Maquinaria y Equipo
        If Not Integer.TryParse(dgActivos(1, 9).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Maquinaria y Equipo'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 9).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 9)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Mejoras a la Propiedad
        If Not Integer.TryParse(dgActivos(1, 10).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Mejoras a la Propiedad'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 10).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 10)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Edificio
        If Not Integer.TryParse(dgActivos(1, 11).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Edificio'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 11).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 11)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Otros Activos Corrientes
        If Not Integer.TryParse(dgActivos(1, 12).FormattedValue, intTest) Then
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Otros Activos Corrientes'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 12).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 12)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

        'Otros Activos Equipo
        If Not Integer.TryParse(dgActivos(1, 13).FormattedValue, intTest) Then
            ' Row 13 is the last one checked. A row added to the grid beyond index 13 is not
            ' validated unless another block like this is added.
            MsgBox("Debe escribir un número entero en la cantidad del activo 'Otros Activos Equipo'.", MsgBoxStyle.Exclamation, "Negocios")
            dgActivos(1, 13).Value = 0
            dgActivos.CurrentCell = dgActivos(1, 13)
            dgActivos.BeginEdit(True)
            blnValid = False
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Delete relies on intIndiceLocal, which only lvNegocios_Click sets to a row and only this
    ''' handler resets to -1.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        'Codigo para borrar la fila seleccionada (click) del listview
        If intIndiceLocal = -1 Then
            ' With no row selected, nothing is removed and the buttons keep their state.
            MsgBox("Debe seleccionar la linea que desea borrar.", MsgBoxStyle.Exclamation, "Negocios")
            Exit Sub
        End If

        ' The same index is removed from all three views, so their rows must stay aligned
        ' one-to-one. The index must exist in each view: if lvNegocioAnt or lvNegocioAntAnt has
        ' fewer rows, Items throws an ArgumentOutOfRangeException and the remaining views keep
        ' their rows.
        lvNegocios.Items(intIndiceLocal).Remove()
        lvNegocioAnt.Items(intIndiceLocal).Remove()
        lvNegocioAntAnt.Items(intIndiceLocal).Remove()
        ' After removal the stored index would point at a different row or past the end. Resetting
        ' it to -1 and disabling the buttons forces a new selection before another delete or edit.
        intIndiceLocal = -1
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
    End Sub

    Private Sub lvNegocios_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvNegocios.Click
        ' sender is accessed late-bound, with no Option Strict, to read the focused item's index.
        ' Only clicks on lvNegocios set the index, which is then used for all three views.
        intIndiceLocal = sender.focuseditem.index

        ' The buttons are only enabled here, for a non-negative index; Delete is the one place
        ' that disables them.
        If intIndiceLocal >= 0 Then
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mono turns what is typed into the type of the value that the cell holds, and an Integer 0
    ''' refuses letters. Held as its text, the amount keeps what was typed, as on .NET, for Validacion.
    ''' </summary>
    Private Sub dgActivos_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgActivos.CellBeginEdit
        ' This runs each time any cell starts editing, including the edits begun by Validacion. It
        ' replaces the cell's Value with its display text, so an Integer 0 becomes the String "0".
        ' Letters typed afterwards are then kept as text, and Validacion reports them through
        ' FormattedValue.
        dgActivos(e.ColumnIndex, e.RowIndex).Value = dgActivos(e.ColumnIndex, e.RowIndex).FormattedValue
    End Sub


End Class
