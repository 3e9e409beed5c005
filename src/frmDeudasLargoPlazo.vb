' Lets the user build a list of long-term debts, with one row per loan holding type, monthly
' payment, maturity year, balance and percentage. Adding goes through Validacion, then Add, then
' LimpiarTope. Editing takes two clicks on the same button, with blnEdit recording which click
' comes next. The selected row index is shared by the list click, delete and edit handlers, and -1
' means no row is selected. When strVersion is "Demo", the form limits the row count and the loan
' types.
Imports EstadosFinancieros.proc_generales

Public Class frmDeudasLargoPlazo
    ''' <summary>
    ''' Index of the row last clicked in lvDeudas, or -1 when no row is selected; set to -1 on load
    ''' and after a delete.
    ''' </summary>
    Private intIndiceLocal As Integer
    ''' <summary>
    ''' True between the first edit click, which loads a row into the inputs, and the second, which
    ''' saves it back.
    ''' </summary>
    Private blnEdit As Boolean

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim blnValid As Boolean = True

        ' Validacion clears the flag on the first failing field, so Add only runs when all three
        ' text fields hold integers.
        Call Validacion(blnValid)
        If blnValid = True Then
            Call Add()
            Call LimpiarTope()
        End If
    End Sub

    Private Sub Add()
        Dim intRegistros As Integer = lvDeudas.Items.Count
        'Para la version Demo
        If strVersion = "Demo" Then
            ' Blocks when two rows already exist, so the demo stops at two rows; for example, with
            ' a count of 2, 2 > 1 and the add is refused.
            If intRegistros > 1 Then
                MsgBox("El Demo solo permite añadir un máximo de dos (2) deudas a largo plazo.", vbInformation, "Demo")
                Exit Sub
            End If
        Else
            'Para la version Full , sin limitaciones
        End If

        If optPersonal.Checked = True Then
            lvDeudas.Items.Add("Préstamo Personal")
        ElseIf optAuto.Checked = True Then
            lvDeudas.Items.Add("Préstamo de Auto")
        ElseIf optHipotecario.Checked = True Then
            lvDeudas.Items.Add("Préstamo Hipotecario")
        End If
        ' Subitems go in the order payment, maturity year, balance, percentage, which
        ' cmdEdit_Click reads back as SubItems(1) to SubItems(4).
        lvDeudas.Items(intRegistros).SubItems.Add(Trim(txtPagoMensual.Text))
        lvDeudas.Items(intRegistros).SubItems.Add(Trim(txtVencimiento.Text))
        lvDeudas.Items(intRegistros).SubItems.Add(Trim(txtBalance.Text))
        lvDeudas.Items(intRegistros).SubItems.Add(Trim(nupPorciento.Text))
    End Sub


    Private Sub Validacion(ByRef blnValid As Boolean)
        Dim intOut As Integer

        ' Empty checks on all three fields run before any parse check, so a blank field gets the
        ' "llenar" message rather than the integer one.
        If Trim(txtPagoMensual.Text) = "" Then
            MsgBox("Debe llenar la información del campo 'Pago Mensual'.", vbExclamation, "Deudas a Largo Plazo")
            txtPagoMensual.Focus()
            blnValid = False
            Exit Sub
        End If

        If Trim(txtVencimiento.Text) = "" Then
            MsgBox("Debe llenar la información del campo 'Año de Vencimiento'.", vbExclamation, "Deudas a Largo Plazo")
            txtVencimiento.Focus()
            blnValid = False
            Exit Sub
        End If

        If Trim(txtBalance.Text) = "" Then
            MsgBox("Debe llenar la información del campo 'Balance'.", vbExclamation, "Deudas a Largo Plazo")
            txtBalance.Focus()
            blnValid = False
            Exit Sub
        End If

        ' TryParse accepts surrounding spaces but not decimals; "12.5" fails, and the field is
        ' cleared and focused.
        If Int32.TryParse(txtPagoMensual.Text, intOut) = False Then
            MsgBox("Debe escribir un número entero en el campo 'Pago Mensual'.", vbExclamation, "Deudas a Largo Plazo")
            txtPagoMensual.Text = ""
            txtPagoMensual.Focus()
            blnValid = False
            Exit Sub
        End If

        If Int32.TryParse(txtVencimiento.Text, intOut) = False Then
            MsgBox("Debe escribir un número entero en el campo 'Año de Vencimiento'.", vbExclamation, "Deudas a Largo Plazo")
            txtVencimiento.Text = ""
            txtVencimiento.Focus()
            blnValid = False
            Exit Sub
        End If

        If Int32.TryParse(txtBalance.Text, intOut) = False Then
            MsgBox("Debe escribir un número entero en el campo 'Balance'.", vbExclamation, "Deudas a Largo Plazo")
            txtBalance.Text = ""
            txtBalance.Focus()
            blnValid = False
            Exit Sub
        End If
    End Sub

    Public Sub LimpiarTope()
        optPersonal.Checked = True
        txtPagoMensual.Text = ""
        txtVencimiento.Text = ""
        txtBalance.Text = ""
        ' Resets the percentage to its default of 10 and re-applies the demo limits.
        nupPorciento.Value = 10
        If strVersion = "Demo" Then
            Call Demo()
        End If
    End Sub


    Private Sub lvDeudas_Click(sender As Object, e As EventArgs) Handles lvDeudas.Click

        ' Late-bound access on sender; stores the focused row's position for the delete and edit
        ' handlers.
        intIndiceLocal = sender.focuseditem.index

        If intIndiceLocal >= 0 Then
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
        End If

    End Sub

    Private Sub frmDeudasLargoPlazo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        intIndiceLocal = -1
        If strVersion = "Demo" Then
            Call Demo()
        End If
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If intIndiceLocal = -1 Then
            MsgBox("Debe seleccionar la linea que desea borrar.", vbExclamation, "Deudas a Largo Plazo")
            Exit Sub
        End If

        ' Removing a row shifts the indices of the rows after it, so the stored index is reset and
        ' both buttons are disabled until a new click.
        lvDeudas.Items(intIndiceLocal).Remove()
        intIndiceLocal = -1
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False

    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        Dim blnValid As Boolean = True

        ' First click: load the selected row for editing.
        If blnEdit = False Then
            If intIndiceLocal = -1 Then
                MsgBox("Debe seleccionar la linea que desea editar.", vbExclamation, "Deudas a Largo Plazo")
                Exit Sub
            End If
            blnEdit = True
            cmdEdit.Image = My.Resources.Actions_document_save_icon1
            ToolTip1.SetToolTip(cmdEdit, "Guardar")
            cmdAdd.Enabled = False
            cmdDelete.Enabled = False
            ' Disabling the list, Add and Delete keeps intIndiceLocal pointing at the row being
            ' edited until it is saved.
            lvDeudas.Enabled = False

            ' Matches the same three labels that Add writes, to restore the option button.
            Select Case lvDeudas.Items(intIndiceLocal).Text
                Case "Préstamo Personal"
                    optPersonal.Checked = True
                Case "Préstamo de Auto"
                    optAuto.Checked = True
                Case "Préstamo Hipotecario"
                    optHipotecario.Checked = True
            End Select


            txtPagoMensual.Text = lvDeudas.Items(intIndiceLocal).SubItems(1).Text
            txtVencimiento.Text = lvDeudas.Items(intIndiceLocal).SubItems(2).Text
            txtBalance.Text = lvDeudas.Items(intIndiceLocal).SubItems(3).Text
            nupPorciento.Text = lvDeudas.Items(intIndiceLocal).SubItems(4).Text
            Exit Sub
        Else
            ' Second click: if validation fails, blnEdit stays True and the form stays in edit
            ' mode.
            Call Validacion(blnValid)
            If blnValid = True Then
                If optPersonal.Checked = True Then
                    lvDeudas.Items(intIndiceLocal).Text = "Préstamo Personal"
                ElseIf optAuto.Checked = True Then
                    lvDeudas.Items(intIndiceLocal).Text = "Préstamo de Auto"
                ElseIf optHipotecario.Checked = True Then
                    lvDeudas.Items(intIndiceLocal).Text = "Préstamo Hipotecario"
                End If
                lvDeudas.Items(intIndiceLocal).SubItems(1).Text = Trim(txtPagoMensual.Text)
                lvDeudas.Items(intIndiceLocal).SubItems(2).Text = Trim(txtVencimiento.Text)
                lvDeudas.Items(intIndiceLocal).SubItems(3).Text = Trim(txtBalance.Text)
                lvDeudas.Items(intIndiceLocal).SubItems(4).Text = Trim(nupPorciento.Text)

                cmdEdit.Image = My.Resources.pencil_icon1
                ToolTip1.SetToolTip(cmdEdit, "Editar")
                cmdAdd.Enabled = True
                ' Delete is re-enabled while intIndiceLocal still holds the edited row, so a
                ' delete now removes that row.
                cmdDelete.Enabled = True
                lvDeudas.Enabled = True
                blnEdit = False

                Call LimpiarTope()
            End If
        End If
    End Sub


    Private Sub Demo()
        ' Only the personal-loan option stays available in the demo, so every demo row is a
        ' personal loan.
        optAuto.Enabled = False
        optHipotecario.Enabled = False
    End Sub
End Class
