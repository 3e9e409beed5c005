' Sets up and resets a business entry window whose assets grid lists fourteen fixed categories,
' each starting at zero. On load it fills that grid, shows and then hides frmD, selects optPropio,
' and sets intIndiceLocal to -1. The add button runs Validacion and, only if the flag is still
' True, calls Add and then LimpiarTope. LimpiarTope returns the fields on this form and on frmD to
' their starting values, rebuilds the grid through CargaGrid, and zeroes intGastos, intGastosAnt
' and intGastosAntAnt. Whenever strVersion is "Demo", Demo runs after the defaults are in place,
' both on load and after each reset.
Partial Public Class frmNegocios
    Inherits System.Windows.Forms.Form

    Private Sub frmNegocios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaGrid()
        ' Showing frmD makes WinForms raise its Load event, and hiding it right away keeps it off
        ' screen, so its controls are ready before LimpiarTope or other code works with them.
        frmD.Show()
        frmD.Hide()
        Me.optPropio.Checked = True
        ' The value -1 lies outside any zero-based index.
        intIndiceLocal = -1

        ' Demo runs only after every default above has been set, so those defaults cannot
        ' overwrite what it changes.
        If strVersion = "Demo" Then
            Demo()
        End If
    End Sub

    ''' <summary>
    ''' Each label is written by a fixed index right after Rows.Add, so the grid must be empty
    ''' first, which is why LimpiarTope clears it. For example, the fifth Add creates row 4, which
    ''' gets the cash-value label and an amount of 0.
    ''' </summary>
    Private Sub CargaGrid()
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(0).Cells(0).Value = "Efectivo"
        Me.dgActivos.Rows(0).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(1).Cells(0).Value = "Certificados de Depósito"
        Me.dgActivos.Rows(1).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(2).Cells(0).Value = "Cuentas por Cobrar"
        Me.dgActivos.Rows(2).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(3).Cells(0).Value = "Instrumentos Negociables"
        Me.dgActivos.Rows(3).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(4).Cells(0).Value = "Pólizas de Seguro (Cash Values)"
        Me.dgActivos.Rows(4).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(5).Cells(0).Value = "Muebles y Enseres"
        Me.dgActivos.Rows(5).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(6).Cells(0).Value = "Vehículos de Motor"
        Me.dgActivos.Rows(6).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(7).Cells(0).Value = "Inventario"
        Me.dgActivos.Rows(7).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(8).Cells(0).Value = "Gastos Pagados por Adelantado"
        Me.dgActivos.Rows(8).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(9).Cells(0).Value = "Maquinaria y Equipo"
        Me.dgActivos.Rows(9).Cells(1).Value = 0

        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(10).Cells(0).Value = "Mejoras a la Propiedad"
        Me.dgActivos.Rows(10).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(11).Cells(0).Value = "Edificio"
        Me.dgActivos.Rows(11).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(12).Cells(0).Value = "Otros Activos Corrientes"
        Me.dgActivos.Rows(12).Cells(1).Value = 0
        Me.dgActivos.Rows.Add()
        Me.dgActivos.Rows(13).Cells(0).Value = "Otros Activos Equipo"
        Me.dgActivos.Rows(13).Cells(1).Value = 0
    End Sub


    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' blnValid starts True, so the entry is saved and the window cleared unless Validacion turns
        ' it False.
        Dim blnValid As Boolean = True
        Validacion(blnValid)
        If blnValid Then
            Call Add()
            ' The reset comes after Add, so Add reads the entry before the fields are cleared.
            Call LimpiarTope()
        End If
    End Sub

    ''' <summary>
    ''' The text amount fields go back to "0" rather than empty. The frmD name boxes go back to
    ''' empty and their spinners to 0.
    ''' </summary>
    Public Sub LimpiarTope()
        Me.txtNombre.Text = ""
        Me.txtDescripcion.Text = ""
        cbPueblo.SelectedItem = Nothing
        Me.optPropio.Checked = True
        Me.txtPasivosCorrientes.Text = "0"
        Me.txtDeudasLargoPlazo.Text = "0"
        Me.txtVentasNetas.Text = "0"
        Me.txtVentasNetasAnt.Text = "0"
        Me.txtVentasNetasAntAnt.Text = "0"
        Me.txtGastos.Text = "0"
        Me.txtGastosAnt.Text = "0"
        Me.txtGastosAntAnt.Text = "0"
        Me.txtGastos.Enabled = True
        Me.txtGastosAnt.Enabled = True
        Me.txtGastosAntAnt.Enabled = True
        Me.txtCosto.Text = "0"
        Me.txtCostoAnt.Text = "0"
        Me.txtCostoAntAnt.Text = "0"

        ' Without this Clear, CargaGrid would write its labels over rows already filled and append
        ' blank rows after them.
        Me.dgActivos.Rows.Clear()
        Call CargaGrid()

        ' All three of frmD's grids are emptied before frmD.Grid is called.
        Me.frmD.dgGastos.Rows.Clear()
        Me.frmD.dgGastoAnt.Rows.Clear()
        Me.frmD.dgGastoAntAnt.Rows.Clear()
        Me.frmD.Grid()
        Me.frmD.txtGasto1.Text = ""
        Me.frmD.txtGasto2.Text = ""
        Me.frmD.txtGasto3.Text = ""
        Me.frmD.txtGasto4.Text = ""
        Me.frmD.txtGasto5.Text = ""
        Me.frmD.txtGasto6.Text = ""
        Me.frmD.nudGasto1.Value = 0
        Me.frmD.nudGasto2.Value = 0
        Me.frmD.nudGasto3.Value = 0
        Me.frmD.nudGasto4.Value = 0
        Me.frmD.nudGasto5.Value = 0
        Me.frmD.nudGasto6.Value = 0
        ' Each year's counter is zeroed with its own six name and amount pairs.
        intGastos = 0

        Me.frmD.txtGastoAnt1.Text = ""
        Me.frmD.txtGastoAnt2.Text = ""
        Me.frmD.txtGastoAnt3.Text = ""
        Me.frmD.txtGastoAnt4.Text = ""
        Me.frmD.txtGastoAnt5.Text = ""
        Me.frmD.txtGastoAnt6.Text = ""
        Me.frmD.nudGastoAnt1.Value = 0
        Me.frmD.nudGastoAnt2.Value = 0
        Me.frmD.nudGastoAnt3.Value = 0
        Me.frmD.nudGastoAnt4.Value = 0
        Me.frmD.nudGastoAnt5.Value = 0
        Me.frmD.nudGastoAnt6.Value = 0
        intGastosAnt = 0

        Me.frmD.txtGastoAntAnt1.Text = ""
        Me.frmD.txtGastoAntAnt2.Text = ""
        Me.frmD.txtGastoAntAnt3.Text = ""
        Me.frmD.txtGastoAntAnt4.Text = ""
        Me.frmD.txtGastoAntAnt5.Text = ""
        Me.frmD.txtGastoAntAnt6.Text = ""
        Me.frmD.nudGastoAntAnt1.Value = 0
        Me.frmD.nudGastoAntAnt2.Value = 0
        Me.frmD.nudGastoAntAnt3.Value = 0
        Me.frmD.nudGastoAntAnt4.Value = 0
        Me.frmD.nudGastoAntAnt5.Value = 0
        Me.frmD.nudGastoAntAnt6.Value = 0
        intGastosAntAnt = 0
        ' This repeats the Load check, so the demo setup is applied again after every cleared
        ' entry.
        If strVersion = "Demo" Then
            Demo()
        End If
    End Sub

End Class
