''' <summary>
''' Keeps a list of income sources in the lvIngresos ListView, one row per source, with columns for
''' owner, income type, monthly amount, workplace, position and spouse name. The owner and type
''' radio buttons have handlers that enable, disable or clear the matching text boxes. Both adding
''' and saving an edit run Validacion first, then write the same six-column layout, and LimpiarTope
''' resets the entry area afterwards. intIndiceLocal holds the selected row for click, delete and
''' edit, and blnEdit switches cmdEdit between loading a row and saving it. When strVersion is
''' "Demo", the rent, dividend and interest options are disabled and at most two rows can be added.
''' </summary>
Public Class frmIngresos
    'Inicializamos las variables
    Dim intIndiceLocal As Integer
    ''' <summary>
    ''' False by default, so the first cmdEdit click loads a row into the fields and the next one
    ''' saves them back.
    ''' </summary>
    Dim blnEdit As Boolean

    Private Sub frmIngresos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Seleccionamos las opciones por defecto

        optPrincipal.Checked = True
        optTrabajo.Checked = True

        'vamos a inicializar el índice a un valor que no exista
        intIndiceLocal = -1

        ' Demo runs after the defaults are checked, so a usable option, optTrabajo, is already
        ' selected before the other income types are disabled.
        If strVersion = "Demo" Then Demo()

    End Sub

    ''' <summary>
    ''' This only re-enables the fields; the other type handlers are the ones that clear them.
    ''' </summary>
    Private Sub optTrabajo_CheckedChanged(sender As Object, e As EventArgs) Handles optTrabajo.CheckedChanged
        If optTrabajo.Checked = True Then
            txtLugar.Enabled = True
            txtPuesto.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Income that is not from work has no workplace or position, so both fields are emptied before
    ''' being disabled; Add and the edit save then store a single space in those columns.
    ''' </summary>
    Private Sub optRenta_CheckedChanged(sender As Object, e As EventArgs) Handles optRenta.CheckedChanged
        If optRenta.Checked = True Then
            txtLugar.Text = ""
            txtPuesto.Text = ""
            txtLugar.Enabled = False
            txtPuesto.Enabled = False
        End If
    End Sub

    Private Sub optDividendos_CheckedChanged(sender As Object, e As EventArgs) Handles optDividendos.CheckedChanged
        If optDividendos.Checked = True Then
            txtLugar.Text = ""
            txtPuesto.Text = ""
            txtLugar.Enabled = False
            txtPuesto.Enabled = False
        End If
    End Sub

    Private Sub optIntereses_CheckedChanged(sender As Object, e As EventArgs) Handles optIntereses.CheckedChanged
        If optIntereses.Checked = True Then
            txtLugar.Text = ""
            txtPuesto.Text = ""
            txtLugar.Enabled = False
            txtPuesto.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The name field is disabled but its text is not cleared; Add and the save branch still write
    ''' a space in the name column whenever optPrincipal is checked.
    ''' </summary>
    Private Sub optPrincipal_CheckedChanged(sender As Object, e As EventArgs) Handles optPrincipal.CheckedChanged
        If optPrincipal.Checked = True Then
            txtNombre.Enabled = False
        End If
    End Sub

    Private Sub optConyuge_CheckedChanged(sender As Object, e As EventArgs) Handles optConyuge.CheckedChanged
        If optConyuge.Checked Then
            txtNombre.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Validacion reports failure through the ByRef flag. LimpiarTope also runs when Add refuses a
    ''' third demo row, so the fields are reset even though nothing was added.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        'Revisamos que todos los parámetros se hayan llenado de forma correcta
        Dim blnValid As Boolean = True

        Validacion(blnValid)

        If blnValid = True Then
            Add()

            LimpiarTope()
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, with one message and focus on that
    ''' field. blnValid is never set True here, so callers must start it as True.
    ''' </summary>
    Private Sub Validacion(ByRef blnValid As Boolean)
        If optConyuge.Checked = True And Trim(txtNombre.Text) = "" Then
            MsgBox("Debe especificar el nombre del cónyuge.", vbExclamation + vbOKOnly, "Ingresos")
            txtNombre.Focus()
            blnValid = False
            Exit Sub
        End If

        If optTrabajo.Checked = True And Trim(txtLugar.Text) = "" Then
            MsgBox("Debe especificar el nombre del lugar de trabajo.", vbExclamation + vbOKOnly, "Ingresos")
            txtLugar.Focus()
            blnValid = False
            Exit Sub
        End If

        If optTrabajo.Checked = True And Trim(txtPuesto.Text) = "" Then
            MsgBox("Debe especificar el puesto que ocupa.", vbExclamation + vbOKOnly, "Ingresos")
            txtPuesto.Focus()
            blnValid = False
            Exit Sub
        End If


        Dim intNumero As Integer
        ' Anything Int32.TryParse accepts passes, except zero. "1500" passes, while "1500.50",
        ' "abc", "0" and "00" are rejected.
        If Int32.TryParse(txtIngresos.Text, intNumero) = False Or intNumero = 0 Then
            MsgBox("Debe escribir un número entero en el campo 'Ingresos Mensuales'.", vbExclamation + vbOKOnly, "Ingresos")
            ' The field is put back to "0", which itself fails this check, so the user has to type
            ' a non-zero whole number.
            txtIngresos.Text = "0"
            txtIngresos.Focus()
            blnValid = False
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Row layout: Text holds the owner, SubItems(1) the type, (2) the amount, (3) the workplace,
    ''' (4) the position and (5) the spouse name. cmdEdit reads and writes these same indices, so
    ''' the order here must match.
    ''' </summary>
    Private Sub Add()
        Dim intIndex As Integer
        ' The new row's index is the count before adding; for example, with two rows the new row
        ' lands at index 2.
        intIndex = lvIngresos.Items.Count

        ' intIndex > 1 means two rows already exist, so the third one is refused before anything
        ' is added.
        If strVersion = "Demo" AndAlso intIndex > 1 Then
            MsgBox("El Demo solo permite añadir un máximo de dos (2) fuentes de ingreso.", vbOKOnly + vbInformation, "Demo")
            Exit Sub
        End If

        If optPrincipal.Checked = True Then
            lvIngresos.Items.Add("Principal")
        ElseIf optConyuge.Checked = True Then
            lvIngresos.Items.Add("Cónyuge")
        End If

        If optTrabajo.Checked = True Then
            lvIngresos.Items(intIndex).SubItems.Add("Trabajo")
        ElseIf optRenta.Checked = True Then
            lvIngresos.Items(intIndex).SubItems.Add("Renta")
        ElseIf optDividendos.Checked = True Then
            lvIngresos.Items(intIndex).SubItems.Add("Dividendos")
        ElseIf optIntereses.Checked = True Then
            lvIngresos.Items(intIndex).SubItems.Add("Intereses")
        End If

        lvIngresos.Items(intIndex).SubItems.Add(Trim(txtIngresos.Text))


        If optTrabajo.Checked = True Then
            lvIngresos.Items(intIndex).SubItems.Add(Trim(txtLugar.Text))
            lvIngresos.Items(intIndex).SubItems.Add(Trim(txtPuesto.Text))

        Else
            ' A single space is stored rather than an empty string; cmdEdit trims it and skips the
            ' column when loading the row back.
            lvIngresos.Items(intIndex).SubItems.Add(" ")
            lvIngresos.Items(intIndex).SubItems.Add(" ")


        End If


        If optConyuge.Checked = True Then
            lvIngresos.Items(intIndex).SubItems.Add(Trim(txtNombre.Text))
        Else
            lvIngresos.Items(intIndex).SubItems.Add(" ")
        End If

    End Sub

    ''' <summary>
    ''' Checking optTrabajo and optPrincipal fires their handlers. The enabled states are then also
    ''' set directly, and Demo is reapplied because checking optTrabajo does not disable the other
    ''' types.
    ''' </summary>
    Public Sub LimpiarTope()

        optTrabajo.Checked = True
        optPrincipal.Checked = True

        txtNombre.Enabled = False
        txtLugar.Text = ""
        txtPuesto.Text = ""
        txtIngresos.Text = "0"

        txtLugar.Enabled = True
        txtPuesto.Enabled = True

        If strVersion = "Demo" Then Demo()

    End Sub

    Private Sub lvIngresos_Click(sender As Object, e As EventArgs) Handles lvIngresos.Click
        ' sender is the ListView, read late-bound. The delete and edit buttons are enabled only
        ' when a focused row index of 0 or more comes back.
        intIndiceLocal = sender.focuseditem.index
        If intIndiceLocal >= 0 Then
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
        End If
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        'vamos a verificar que alguna linea este seleccionada
        If intIndiceLocal = -1 Then
            MsgBox("Debe seleccionar la linea que desea borrar.", vbExclamation + vbOKOnly, "Ingresos")
            Exit Sub
        End If

        ' Removing a row shifts the later rows up, so the stored index no longer points at a valid
        ' selection and is reset.
        lvIngresos.Items(intIndiceLocal).Remove()

        'inicializamos el valor del indice
        intIndiceLocal = -1

        cmdDelete.Enabled = False
        cmdEdit.Enabled = False

    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        If blnEdit = False Then
            'revisamos que se haya seleccionado un elemento a editar
            If intIndiceLocal = -1 Then
                MsgBox("Debe seleccionar la linea que desea editar.", vbExclamation + vbOKOnly, "Ingresos")
                Exit Sub
            End If

            blnEdit = True

            cmdEdit.Image = My.Resources.Actions_document_save_icon1
            ToolTip1.SetToolTip(cmdEdit, "Guardar")

            ' Disabling add, delete and the list keeps intIndiceLocal fixed and the row in place
            ' until the save.
            cmdAdd.Enabled = False
            cmdDelete.Enabled = False
            lvIngresos.Enabled = False


            ' Setting the options fires their handlers. The type is applied before the text fields
            ' are filled, so a Renta row clears txtLugar first, and its space-only columns are
            ' then skipped below.
            Select Case lvIngresos.Items(intIndiceLocal).Text
                Case "Principal"
                    optPrincipal.Checked = True
                Case "Cónyuge"
                    optConyuge.Checked = True
            End Select

            Select Case lvIngresos.Items(intIndiceLocal).SubItems(1).Text
                Case "Trabajo"
                    optTrabajo.Checked = True
                Case "Renta"
                    optRenta.Checked = True
                Case "Dividendos"
                    optDividendos.Checked = True
                Case "Intereses"
                    optIntereses.Checked = True
            End Select

            txtIngresos.Text = lvIngresos.Items(intIndiceLocal).SubItems(2).Text
            ' Columns holding only the space placeholder are skipped, so the fields keep whatever
            ' the option handlers left in them.
            If Trim(lvIngresos.Items(intIndiceLocal).SubItems(3).Text) <> "" Then
                txtLugar.Text = lvIngresos.Items(intIndiceLocal).SubItems(3).Text
            End If
            If Trim(lvIngresos.Items(intIndiceLocal).SubItems(4).Text) <> "" Then
                txtPuesto.Text = lvIngresos.Items(intIndiceLocal).SubItems(4).Text
            End If
            If Trim(lvIngresos.Items(intIndiceLocal).SubItems(5).Text) <> "" Then
                txtNombre.Text = lvIngresos.Items(intIndiceLocal).SubItems(5).Text
            End If

        Else
            'verificamos que los campos se hayan llenado de forma correcta
            Dim blnValid As Boolean = True

            ' If validation fails, the form stays in edit mode with add, delete and the list
            ' disabled until a valid save.
            Validacion(blnValid)

            If blnValid = True Then
                'vamos a guardar los cambios y dejinitivamente "Añadir"

                If optPrincipal.Checked = True Then
                    ' The existing row is overwritten in place, using the same column indices that
                    ' Add fills.
                    lvIngresos.Items(intIndiceLocal).Text = "Principal"
                ElseIf optConyuge.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).Text = "Cónyuge"
                End If

                If optTrabajo.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).SubItems(1).Text = "Trabajo"
                ElseIf optRenta.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).SubItems(1).Text = "Renta"
                ElseIf optDividendos.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).SubItems(1).Text = "Dividendos"
                ElseIf optIntereses.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).SubItems(1).Text = "Intereses"
                End If

                lvIngresos.Items(intIndiceLocal).SubItems(2).Text = Trim(txtIngresos.Text)

                If optTrabajo.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).SubItems(3).Text = Trim(txtLugar.Text)
                    lvIngresos.Items(intIndiceLocal).SubItems(4).Text = Trim(txtPuesto.Text)

                Else
                    lvIngresos.Items(intIndiceLocal).SubItems(3).Text = " "
                    lvIngresos.Items(intIndiceLocal).SubItems(4).Text = " "

                End If

                If optConyuge.Checked = True Then
                    lvIngresos.Items(intIndiceLocal).SubItems(5).Text = Trim(txtNombre.Text)
                Else
                    lvIngresos.Items(intIndiceLocal).SubItems(5).Text = " "
                End If

                'Ya que ha editado los datos, reestablecemos todos los botones y los datos a su forma de default
                cmdEdit.Image = My.Resources.pencil_icon1
                ToolTip1.SetToolTip(cmdEdit, "Editar")

                cmdAdd.Enabled = True
                cmdDelete.Enabled = True
                lvIngresos.Enabled = True

                ' Edit mode is cleared before LimpiarTope resets the entry fields for the next
                ' entry.
                blnEdit = False

                LimpiarTope()


            End If

        End If

    End Sub

    ''' <summary>
    ''' Only the Enabled state changes, not which option is checked, so callers invoke it while
    ''' optTrabajo is checked, on load and in LimpiarTope.
    ''' </summary>
    Private Sub Demo()
        optRenta.Enabled = False
        optDividendos.Enabled = False
        optIntereses.Enabled = False


    End Sub
End Class
