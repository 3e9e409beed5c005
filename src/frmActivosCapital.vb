''' <summary>
''' Screen for entering capital assets. Each row in lvActivosCapital holds the type in Text, then
''' SubItems 1 to 4 for base, FMV, tax rate and description. The edit code reads these by position.
''' </summary>
Public Class frmActivosCapital
    ''' <summary>
    ''' Index of the selected row, or -1 when none is selected. It is set to -1 on load and after a
    ''' delete.
    ''' </summary>
    Dim intIndiceLocal As Integer
    ''' <summary>
    ''' True between the first Edit click, which loads the row, and the second, which saves it.
    ''' </summary>
    Dim blnEdit As Boolean

    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        'Valida la información del "Groupbox2" antes de añadir el activo
        Dim Validando As Boolean = True
        Validacion(Validando)

        If Validando Then
            Add()
            LimpiarTope()
        End If

    End Sub

    ''' <summary>
    ''' Appends one row from the controls. It expects exactly one type option to be checked, since
    ''' Items(Ide) below refers to the row just added.
    ''' </summary>
    Private Sub Add()
        'Contador que cuenta el numero de identificadores (items) en la 'listview'
        Dim Ide As Integer = lvActivosCapital.Items.Count

        'Versionamiento 'Demo' del software, limita la inserción de activos a un máximo de dos (2)
        If proc_generales.strVersion = "Demo" And Ide > 1 Then
            MsgBox("El Demo solo permite añadir un máximo de dos (2) activos de capital.", MsgBoxStyle.Information, "Demo")
            Return
        End If

        If optResidencia.Checked Then
            lvActivosCapital.Items.Add("Residencia")       'Añade el tipo de activo seleccionado en la listview

        ElseIf optPlanRetiro.Checked Then
            lvActivosCapital.Items.Add("Plan de Retiro")       'Añade el tipo de activo seleccionado en la listview

        ElseIf optPropiedadInmueble.Checked Then
            lvActivosCapital.Items.Add("Propiedad Inmueble")       'Añade el tipo de activo seleccionado en la listview

        ElseIf optIRA.Checked Then
            lvActivosCapital.Items.Add("IRA")       'Añade el tipo de activo seleccionado en la listview

        ElseIf optAcciones.Checked Then
            lvActivosCapital.Items.Add("Acciones")       'Añade el tipo de activo seleccionado en la listview

        ElseIf optBonos.Checked Then
            lvActivosCapital.Items.Add("Bonos")       'Añade el tipo de activo seleccionado en la listview

        ElseIf optOtro.Checked Then
            lvActivosCapital.Items.Add("Otro Instrumento Negociable")       'Añade el tipo de activo seleccionado en la listview

        End If


        ' Sub-items must be added in column order (base, FMV, rate, description), because edit
        ' reads SubItems(1) to (4).
        lvActivosCapital.Items(Ide).SubItems.Add(Trim(txtBase.Text))        'Añade el valor de la base del activo a la listview
        lvActivosCapital.Items(Ide).SubItems.Add(Trim(txtFMV.Text))        'Añade el valor FMV del activo a la listview
        lvActivosCapital.Items(Ide).SubItems.Add(Trim(nupPorciento.Text))        'Añade la tasa contributiva del activo a la listview

        If Len(Trim(txtDescripcion.Text)) > 0 Then             'Si existe un valor para la descripcion del activo
            lvActivosCapital.Items(Ide).SubItems.Add(Trim(txtDescripcion.Text))        'Añade la descripción del activo a la listview
        Else
            ' Both branches add a fourth sub-item, so SubItems(4) always exists when edit reads
            ' it.
            lvActivosCapital.Items(Ide).SubItems.Add(" ")                                          'Si por alguna razón es nulo, únicamente asigna
        End If
        'un "espacio en blanco" para no causar error en la "Listview"

    End Sub

    ''' <summary>
    ''' The caller sets the flag to True first. This only ever sets it False and stops at the first
    ''' failed check, focusing that field.
    ''' </summary>
    Private Sub Validacion(ByRef blnValid As Boolean)
        ' Only Propiedad Inmueble and Otro require a description. The other types keep the box
        ' disabled and empty.
        If (optPropiedadInmueble.Checked Or optOtro.Checked) And Trim$(txtDescripcion.Text) = "" Then         'Valida que sea llenada la descripción del activo
            MsgBox("Debe especificar la descripción del activo.", MsgBoxStyle.Exclamation, "Activos de Capital")
            txtDescripcion.Focus()
            blnValid = False
            Return
        End If

        If Trim$(txtBase.Text) = "" Then         'Valida que sea llenado el valor en "Base" del activo
            MsgBox("Debe llenar la información del campo 'Base'.", MsgBoxStyle.Exclamation, "Activos de Capital")
            txtBase.Focus()
            blnValid = False
            Return
        End If

        If Trim$(txtFMV.Text) = "" Then         'Valida que sea llenado el valor en "FMV" del activo
            MsgBox("Debe llenar la información del campo 'FMV'.", MsgBoxStyle.Exclamation, "Activos de Capital")
            txtFMV.Focus()
            blnValid = False
            Return
        End If

        Dim intValor As Integer

        ' Base and FMV must be whole numbers that fit in Integer. With the current culture,
        ' "1,500" or "1500.50" fail the parse and the field is cleared.
        If Not Integer.TryParse(txtBase.Text, intValor) Then
            MsgBox("Debe escribir un número entero en el campo 'Base'.", MsgBoxStyle.Exclamation, "Activos de Capital")
            txtBase.Text = ""
            txtBase.Focus()
            blnValid = False
            Return
        End If

        If Not Integer.TryParse(txtFMV.Text, intValor) Then
            MsgBox("Debe escribir un número entero en el campo 'FMV'.", MsgBoxStyle.Exclamation, "Activos de Capital")
            txtFMV.Text = ""
            txtFMV.Focus()
            blnValid = False
            Return
        End If

    End Sub

    ''' <summary>
    ''' Types without a description clear the box, because Add and save store any text left in it.
    ''' </summary>
    Private Sub optIRA_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optIRA.CheckedChanged
        If optIRA.Checked Then
            txtDescripcion.Text = ""
            txtDescripcion.Enabled = False
        End If
    End Sub

    Private Sub optPlanRetiro_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPlanRetiro.CheckedChanged
        If optPlanRetiro.Checked Then
            txtDescripcion.Text = ""
            txtDescripcion.Enabled = False
        End If
    End Sub

    Private Sub optPropiedadInmueble_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPropiedadInmueble.CheckedChanged
        If optPropiedadInmueble.Checked Then
            txtDescripcion.Enabled = True
        End If
    End Sub

    Private Sub optResidencia_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optResidencia.CheckedChanged
        If optResidencia.Checked Then
            txtDescripcion.Text = ""
            txtDescripcion.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the input area after a successful add or save. Checking optResidencia also runs its
    ''' handler, and 15 matches the designer default rate.
    ''' </summary>
    Sub LimpiarTope()
        optResidencia.Checked = True
        txtDescripcion.Text = ""
        txtBase.Text = ""
        txtFMV.Text = ""
        nupPorciento.Value = 15
        txtDescripcion.Enabled = False

        ' Demo limits are applied again after the reset, so the disabled types stay disabled.
        If proc_generales.strVersion = "Demo" Then
            Demo()
        End If

    End Sub

    Private Sub optAcciones_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAcciones.CheckedChanged
        If optAcciones.Checked Then
            txtDescripcion.Text = ""
            txtDescripcion.Enabled = False
        End If
    End Sub

    Private Sub optBonos_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBonos.CheckedChanged
        If optBonos.Checked Then
            txtDescripcion.Text = ""
            txtDescripcion.Enabled = False
        End If
    End Sub

    Private Sub optOtro_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOtro.CheckedChanged
        If optOtro.Checked Then
            txtDescripcion.Enabled = True
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        If intIndiceLocal = -1 Then
            MsgBox("Debe seleccionar la linea que desea borrar.", MsgBoxStyle.Exclamation, "Activos de Capital")
            Exit Sub

        Else
            ' After removal the rows that follow shift down one index, so the stored index is
            ' cleared instead of reused.
            lvActivosCapital.Items(intIndiceLocal).Remove()
            intIndiceLocal = -1
            cmdDelete.Enabled = False
            cmdEdit.Enabled = False
        End If


    End Sub

    Private Sub lvActivosCapital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvActivosCapital.Click
        ' Late-bound call on sender. The value is the index of the focused row in the list.
        intIndiceLocal = sender.focuseditem.index

        If intIndiceLocal >= 0 Then
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
        End If

    End Sub

    Private Sub frmActivosCapital_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        intIndiceLocal = -1

        'Versionamiento 'Demo' del software, limita los tipos de activos disponibles
        If proc_generales.strVersion = "Demo" Then

            Demo()
        End If

    End Sub

    ''' <summary>
    ''' Two-step toggle. The first click loads the selected row into the controls, and the second
    ''' validates and writes them back to the same row.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
        'Verificación para permitir cambios a la información en la "ListView"

        'Cargar información de la "listview" a los controles del interface

        If Not blnEdit Then             'Si la verificación esta en "Falso" o sin asignación 

            If intIndiceLocal = -1 Then     'Verifica que haya seleccionado en la listview alguna de las lineas ó identificadores para poder editar.
                MsgBox("Debe seleccionar la linea que desea editar.", MsgBoxStyle.Exclamation, "Activos de Capital")
                Exit Sub
            End If

            blnEdit = True          'Asigna la verificación en verdadero, permitiendo cambios


            cmdEdit.Image = My.Resources.Actions_document_save_icon1           'Cambia el icono del botón de editar ("pencil_icon") por el icono de guardar ("Save_icon")
            ToolTipAC.SetToolTip(cmdEdit, "Guardar")         'Cambia el "tootip" del botón editar por el de guardar

            ' The list, Add and Delete stay disabled while editing, so intIndiceLocal cannot
            ' change between the two clicks.
            cmdAdd.Enabled = False      'Desactiva la opción de añadir activos durante la edición de la listview
            cmdDelete.Enabled = False      'Desactiva la opción de eliminar activos durante la edición de la listview
            lvActivosCapital.Enabled = False


            Dim strTipo As String = lvActivosCapital.Items(intIndiceLocal).Text

            ' These strings must match the ones written by Add and by save exactly. Text that
            ' matches no case leaves the current option unchanged.
            Select Case strTipo        'Determina cual de los tipos de activos de capital, esta seleccionado en el "ListView" y lo carga en el "Groupbox1"
                'y en el "Groupbox2" la información de valores del mismo.
                Case "Residencia"
                    optResidencia.Checked = True

                Case "Plan de Retiro"
                    optPlanRetiro.Checked = True

                Case "Propiedad Inmueble"
                    optPropiedadInmueble.Checked = True

                Case "IRA"
                    optIRA.Checked = True

                Case "Acciones"
                    optAcciones.Checked = True

                Case "Bonos"
                    optBonos.Checked = True

                Case "Otro Instrumento Negociable"
                    optOtro.Checked = True

            End Select
            txtBase.Text = lvActivosCapital.Items(intIndiceLocal).SubItems(1).Text
            txtFMV.Text = lvActivosCapital.Items(intIndiceLocal).SubItems(2).Text
            nupPorciento.Text = lvActivosCapital.Items(intIndiceLocal).SubItems(3).Text
            ' The description is loaded after the option is checked. Checking a type without a
            ' description clears the box, which would otherwise erase the value just loaded.
            txtDescripcion.Text = lvActivosCapital.Items(intIndiceLocal).SubItems(4).Text

        Else

            Dim Validando As Boolean = True     'Asigna la verificación en 'True' para activar la validación
            ' If validation fails, blnEdit stays True and the form remains in edit mode until a
            ' valid save.
            Validacion(Validando)


            If Validando Then       'Luego de hacer los cambios, asigna los valores de los controles del interface a la "listview"

                If optResidencia.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "Residencia"       'Asigna el tipo de activo seleccionado en la listview

                ElseIf optPlanRetiro.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "Plan de Retiro"       'Asigna el tipo de activo seleccionado en la listview

                ElseIf optPropiedadInmueble.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "Propiedad Inmueble"       'Asigna el tipo de activo seleccionado en la listview

                ElseIf optIRA.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "IRA"       'Asigna el tipo de activo seleccionado en la listview

                ElseIf optAcciones.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "Acciones"       'Asigna el tipo de activo seleccionado en la listview

                ElseIf optBonos.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "Bonos"       'Asigna el tipo de activo seleccionado en la listview

                ElseIf optOtro.Checked Then
                    lvActivosCapital.Items(intIndiceLocal).Text = "Otro Instrumento Negociable"       'Asigna el tipo de activo seleccionado en la listview
                End If

                lvActivosCapital.Items(intIndiceLocal).SubItems(1).Text = Trim(txtBase.Text)        'Asigna el valor de la base del activo en la listview
                lvActivosCapital.Items(intIndiceLocal).SubItems(2).Text = Trim(txtFMV.Text)        'Asigna el valor FMV del activo en la listview
                lvActivosCapital.Items(intIndiceLocal).SubItems(3).Text = Trim(nupPorciento.Text)        'Asigna la tasa contributiva del activo en la listview
                If Len(Trim(txtDescripcion.Text)) > 0 Then             'Si existe un valor para la descripcion del activo
                    lvActivosCapital.Items(intIndiceLocal).SubItems(4).Text = Trim(txtDescripcion.Text)        'Asigna la descripción del activo en la listview
                Else
                    lvActivosCapital.Items(intIndiceLocal).SubItems(4).Text = " "                                          'Si por alguna razón es nulo, únicamente asigna
                End If                                                                 'un "espacio en blanco" para no causar error en la "Listview"

                cmdEdit.Image = My.Resources.pencil_icon1           'Cambia el icono del botón de guardar ("Save_icon") de nuevo por el icono de editar ("pencil_icon")
                ToolTipAC.SetToolTip(cmdEdit, "Editar")         'Cambia nuevamente el "tootip" del botón guardar por el de editar

                cmdAdd.Enabled = True           'Activa nuevamente la opción de añadir activos al programa
                ' Delete is enabled again while intIndiceLocal still points at the row that was
                ' just edited.
                cmdDelete.Enabled = True   'Activa nuevamente la opción de borrar activos del programa
                lvActivosCapital.Enabled = True

                blnEdit = False             'Asigna de nuevo el valor de "Falso" (False) la variable de verificación de edición

                LimpiarTope()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Demo edition: only Residencia, Plan de Retiro and Propiedad Inmueble stay selectable.
    ''' </summary>
    Private Sub Demo()
        optIRA.Enabled = False
        optAcciones.Enabled = False
        optBonos.Enabled = False
        optOtro.Enabled = False
    End Sub

End Class
