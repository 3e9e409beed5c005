''' <summary>
''' Sets up a personal-finance form with two grids, assets and liabilities, where each row has a
''' fixed label in column 0 and an amount in column 1 that starts at 0. On load it fills the grids
''' and ends the program if dtFecha's MaxDate has already passed. It then sets both date pickers to
''' now and, when the shared strVersion is "Demo", locks part of the form. In demo mode, leaving the
''' assets grid resets to 0 any amount typed into certain rows. The demo checks find those rows by
''' fixed index, so they depend on the order in which CargarGrids adds them.
''' </summary>
Public Class frmInfoPersonal
    Private Sub frmInfoPersonal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the rows first, since ActivosDemo and the edit handler reach them by position.
        CargarGrids()

        ' MENSAJE PARA NOTIFICAR SI LA LICENCIA ESTA VENCIDA
        If dtFecha.MaxDate < Now Then
            ' dtFecha's MaxDate serves as the licence limit; once the current time is past it, End
            ' stops the whole program after the message, not just this form.
            MsgBox("La licencia de este programa ha vencido. " & _
                   "Para continuar utilizando el programa, debe obtener una nueva licencia.", _
                   MsgBoxStyle.Information, _
                   "Licencia")
            End
        End If

        '----------------------------------- LIMITAR FECHA ------------------------------------
        dtFecha.Value = Now
        ' Both pickers start at the current time; in demo mode DemoMain then overrides dtFecha.
        dtExp.Value = Now

        ' LLAMADAS A LA VERSION DEMO
        If strVersion = "Demo" Then DemoMain()

    End Sub
    ''' <summary>
    ''' Assumes each grid starts with no rows, since values are written to Rows(0), Rows(1) and so
    ''' on rather than to the row just added; a second call would overwrite the first labels and
    ''' leave blank rows at the end.
    ''' </summary>
    Public Sub CargarGrids()

        'carga Activos Corrientes
        dgActivos.Rows.Add()
        ' The label goes in column 0 and the amount in column 1, seeded as an Integer 0.
        dgActivos.Rows(0).Cells(0).Value = "Efectivo"
        dgActivos.Rows(0).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(1).Cells(0).Value = "Certificados de Depósito"
        dgActivos.Rows(1).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(2).Cells(0).Value = "Cuentas por Cobrar"
        dgActivos.Rows(2).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(3).Cells(0).Value = "Pólizas de Seguro (Cash Values)"
        dgActivos.Rows(3).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(4).Cells(0).Value = "Muebles y Enseres"
        dgActivos.Rows(4).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(5).Cells(0).Value = "Vehículos de Motor"
        dgActivos.Rows(5).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(6).Cells(0).Value = "Joyas"
        dgActivos.Rows(6).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(7).Cells(0).Value = "Opciones de Acciones"
        dgActivos.Rows(7).Cells(1).Value = 0
        dgActivos.Rows.Add()
        dgActivos.Rows(8).Cells(0).Value = "Otros Activos"
        dgActivos.Rows(8).Cells(1).Value = 0

        ' CARGA PASIVOS CORRIENTES
        dgPasivos.Rows.Add()
        ' Six liability rows, indexed 0 to 5, use the same label and amount layout; no demo check
        ' in this form touches this grid.
        dgPasivos.Rows(0).Cells(0).Value = "Gastos Acumulados por Pagar"
        dgPasivos.Rows(0).Cells(1).Value = 0
        dgPasivos.Rows.Add()
        dgPasivos.Rows(1).Cells(0).Value = "Contribuciones por Pagar"
        dgPasivos.Rows(1).Cells(1).Value = 0
        dgPasivos.Rows.Add()
        dgPasivos.Rows(2).Cells(0).Value = "Tarjetas de Crédito"
        dgPasivos.Rows(2).Cells(1).Value = 0
        dgPasivos.Rows.Add()
        dgPasivos.Rows(3).Cells(0).Value = "Pensión Alimentaria"
        dgPasivos.Rows(3).Cells(1).Value = 0
        dgPasivos.Rows.Add()
        dgPasivos.Rows(4).Cells(0).Value = "Líneas de Crédito"
        dgPasivos.Rows(4).Cells(1).Value = 0
        dgPasivos.Rows.Add()
        dgPasivos.Rows(5).Cells(0).Value = "Otras Deudas"
        dgPasivos.Rows(5).Cells(1).Value = 0

    End Sub

    '---------------------------------- VERSION DEMO --------------------------------------
    Public Sub DemoMain()

        ' Disables gbOA and fixes dtFecha to a set date that the user can no longer change.
        gbOA.Enabled = False
        dtFecha.Value = CDate("02/29/1876")
        dtFecha.Enabled = False

    End Sub

    ''' <summary>
    ''' Val reads each amount leniently: text such as "12abc" gives 12 and counts as nonzero, while
    ''' empty or non-numeric text gives 0 and is left as it is. Rows 1, 3, 4, 6 and 7 are each
    ''' checked on their own, so several filled rows produce several messages.
    ''' </summary>
    Public Sub ActivosDemo()

        ' CERTIFICADOS DE DEPOSITO
        If Val(dgActivos.Rows(1).Cells(1).Value) <> 0 Then
            dgActivos.Rows(1).Cells(1).Value = 0
            MsgBox("La versión demo no permite el uso del activo 'Certificados de Depósito'", MsgBoxStyle.Information, "Demo")
        End If
        ' POLIZAS DE SEGURO
        If Val(dgActivos.Rows(3).Cells(1).Value) <> 0 Then
            dgActivos.Rows(3).Cells(1).Value = 0
            MsgBox("La versión demo no permite el uso del activo 'Pólizas de Seguro'", MsgBoxStyle.Information, "Demo")
        End If
        ' MUEBLES Y ENSERES
        If Val(dgActivos.Rows(4).Cells(1).Value) <> 0 Then
            dgActivos.Rows(4).Cells(1).Value = 0
            MsgBox("La versión demo no permite el uso del activo 'Muebles y Enseres'", MsgBoxStyle.Information, "Demo")
        End If
        ' JOYAS
        If Val(dgActivos.Rows(6).Cells(1).Value) <> 0 Then
            dgActivos.Rows(6).Cells(1).Value = 0
            MsgBox("La versión demo no permite el uso del activo 'Joyas'", MsgBoxStyle.Information, "Demo")
        End If
        ' OPCIONES DE ACCIONES
        If Val(dgActivos.Rows(7).Cells(1).Value) <> 0 Then
            dgActivos.Rows(7).Cells(1).Value = 0
            MsgBox("La versión demo no permite el uso del activo 'Opciones de Acciones'", MsgBoxStyle.Information, "Demo")
        End If

    End Sub

    ' LOST FOCUS
    Private Sub dgActivos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgActivos.LostFocus

        ' LLAMADAS A LA VERSION DEMO
        If strVersion = "Demo" Then ActivosDemo()

    End Sub

    ''' <summary>
    ''' Mono turns what is typed into the type of the value that the cell holds, and an Integer 0
    ''' refuses letters. Held as its text, the amount keeps what was typed, as on .NET, for
    ''' frmMain.Validacion.
    ''' </summary>
    Private Sub dgActivos_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgActivos.CellBeginEdit, dgPasivos.CellBeginEdit
        ' Late-bound call, so one handler serves both grids: sender is the grid that raised the
        ' event, indexed column first and then row, and the cell's value becomes its displayed
        ' text before the editor opens.
        sender(e.ColumnIndex, e.RowIndex).Value = sender(e.ColumnIndex, e.RowIndex).FormattedValue
    End Sub

End Class
