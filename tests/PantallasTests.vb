Imports EstadosFinancieros

Public Class PantallasTests

    <Fact>
    Public Sub LosBotonesLateralesTraenSuPantallaAlFrente()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 ' Each side button must make its own form the active MDI child, whatever was
                 ' active before.
                 frmPrincipal.cmdCapital.PerformClick()
                 Assert.IsType(Of frmActivosCapital)(frmPrincipal.ActiveMdiChild)
                 frmPrincipal.cmdNegocios.PerformClick()
                 Assert.IsType(Of frmNegocios)(frmPrincipal.ActiveMdiChild)
                 frmPrincipal.cmdDeudas.PerformClick()
                 Assert.IsType(Of frmDeudasLargoPlazo)(frmPrincipal.ActiveMdiChild)
                 frmPrincipal.cmdIngresos.PerformClick()
                 Assert.IsType(Of frmIngresos)(frmPrincipal.ActiveMdiChild)
                 frmPrincipal.cmdInfo.PerformClick()
                 Assert.IsType(Of frmInfoPersonal)(frmPrincipal.ActiveMdiChild)
             End Sub)
    End Sub

    <Fact>
    Public Sub UnNegocioSeEligeEnCadaAñoSeEditaYSeBorraYElDemoAdmiteUnoSolo()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Llenar(frmPrincipal)
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 ' On tab 2 (the year before the previous one) the asset grid is read-only, while
                 ' on tab 0, checked below, it is editable.
                 frmN.tabAños.SelectedIndex = 2
                 Assert.True(frmN.dgActivos.ReadOnly)
                 ' Elegir raises the list's Click, after which cmdEdit is enabled.
                 Elegir(frmN.lvNegocioAntAnt, 0)
                 Assert.True(frmN.cmdEdit.Enabled)
                 frmN.tabAños.SelectedIndex = 1
                 ' cmdEdit both loads and saves: this first press, on tab 1, loads the chosen
                 ' business, with the previous year's expense (900) shown and the current-year
                 ' sales field disabled.
                 frmN.cmdEdit.PerformClick()
                 Assert.Equal("Colmado Rivera", frmN.txtNombre.Text)
                 Assert.Equal("900", frmN.txtGastosAnt.Text)
                 Assert.False(frmN.txtVentasNetas.Enabled)
                 frmN.txtVentasNetasAnt.Text = "45000"
                 frmN.txtDescripcion.Text = "Colmado y panadería"
                 frmN.tabAños.SelectedIndex = 2
                 ' The second press saves from tab 2. The new sales figure lands only in the
                 ' previous-year list (45000, while the current year keeps 50000), and the new
                 ' description shows in lvNegocioAntAnt too.
                 frmN.cmdEdit.PerformClick()
                 Assert.Equal("45000", frmN.lvNegocioAnt.Items(0).SubItems(6).Text)
                 Assert.Equal("50000", frmN.lvNegocios.Items(0).SubItems(6).Text)
                 Assert.Equal("Colmado y panadería", frmN.lvNegocioAntAnt.Items(0).SubItems(2).Text)
                 ' The current year's detail amount (1000) is untouched by the edit.
                 Assert.Equal("1000", frmN.lvNegocios.Items(0).SubItems(23).Text)
                 frmN.tabAños.SelectedIndex = 0
                 Assert.False(frmN.dgActivos.ReadOnly)

                 frmN.txtNombre.Text = "Otro"
                 frmN.txtDescripcion.Text = "Otro"
                 frmN.cbPueblo.Text = "Ponce"
                 ' One "OK" for the Demo limit box; the business is not added and the list keeps
                 ' one item.
                 Responder("OK")
                 frmN.cmdAdd.PerformClick()
                 Assert.Equal({"Demo|El Demo solo permite añadir un máximo de un (1) negocio."}, lstMensajes)
                 Assert.Equal(1, frmN.lvNegocios.Items.Count)

                 Elegir(frmN.lvNegocios, 0)
                 ' Deleting from the current-year list removes the business from all three year
                 ' lists and disables cmdDelete.
                 frmN.cmdDelete.PerformClick()
                 Assert.Equal({0, 0, 0}, {frmN.lvNegocios.Items.Count, frmN.lvNegocioAnt.Items.Count, frmN.lvNegocioAntAnt.Items.Count})
                 Assert.False(frmN.cmdDelete.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub ActivosDeudasEIngresosSeAñadenEditanYBorranHastaElLimiteDelDemo()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Llenar(frmPrincipal)
                 Dim frmA As frmActivosCapital = Hijo(Of frmActivosCapital)(frmPrincipal)
                 Dim frmD As frmDeudasLargoPlazo = Hijo(Of frmDeudasLargoPlazo)(frmPrincipal)
                 Dim frmI As frmIngresos = Hijo(Of frmIngresos)(frmPrincipal)
                 ' Rows as Llenar leaves them, each read as its subitems joined with "|".
                 Assert.Equal("Propiedad Inmueble|80000|90000|10.00|Casa de playa", String.Join("|", From s As ListViewItem.ListViewSubItem In frmA.lvActivosCapital.Items(1).SubItems Select s.Text))
                 Assert.Equal("Préstamo Personal|250|2030|9000|8.00", String.Join("|", From s As ListViewItem.ListViewSubItem In frmD.lvDeudas.Items(0).SubItems Select s.Text))
                 Assert.Equal("Cónyuge|Trabajo|3000|Banco Popular|Cajero|Luis", String.Join("|", From s As ListViewItem.ListViewSubItem In frmI.lvIngresos.Items(1).SubItems Select s.Text))
                 Assert.False(frmA.optIRA.Enabled)
                 Assert.False(frmD.optAuto.Enabled)
                 Assert.False(frmI.optRenta.Enabled)

                 ' Llenar leaves one debt, so this add succeeds with no message and brings all
                 ' three lists to two; the debt fields are filled again below for the attempt that
                 ' must be refused.
                 frmD.txtPagoMensual.Text = "1" : frmD.txtVencimiento.Text = "2031" : frmD.txtBalance.Text = "3"
                 frmD.cmdAdd.PerformClick()
                 frmA.txtBase.Text = "1" : frmA.txtFMV.Text = "2"
                 frmD.txtPagoMensual.Text = "1" : frmD.txtVencimiento.Text = "2031" : frmD.txtBalance.Text = "3"
                 frmI.txtIngresos.Text = "5" : frmI.txtLugar.Text = "X" : frmI.txtPuesto.Text = "Y"
                 ' One "OK" per Demo limit box, in the order of the three clicks below.
                 Responder("OK", "OK", "OK")
                 frmA.cmdAdd.PerformClick()
                 frmD.cmdAdd.PerformClick()
                 frmI.cmdAdd.PerformClick()
                 Assert.Equal({"Demo|El Demo solo permite añadir un máximo de dos (2) activos de capital.", "Demo|El Demo solo permite añadir un máximo de dos (2) deudas a largo plazo.", "Demo|El Demo solo permite añadir un máximo de dos (2) fuentes de ingreso."}, lstMensajes)
                 Assert.Equal({2, 2, 2}, {frmA.lvActivosCapital.Items.Count, frmD.lvDeudas.Items.Count, frmI.lvIngresos.Items.Count})

                 Elegir(frmA.lvActivosCapital, 0)
                 ' The first press loads row 0 (FMV 150000); the second saves the changed value
                 ' back into the same row.
                 frmA.cmdEdit.PerformClick()
                 Assert.Equal("150000", frmA.txtFMV.Text)
                 frmA.txtFMV.Text = "160000"
                 frmA.cmdEdit.PerformClick()
                 Assert.Equal("160000", frmA.lvActivosCapital.Items(0).SubItems(2).Text)
                 Elegir(frmD.lvDeudas, 0)
                 frmD.cmdEdit.PerformClick()
                 Assert.Equal("9000", frmD.txtBalance.Text)
                 frmD.txtBalance.Text = "8500"
                 frmD.cmdEdit.PerformClick()
                 Assert.Equal("8500", frmD.lvDeudas.Items(0).SubItems(3).Text)
                 ' Row 1 is the spouse's income; loading it fills txtNombre from its last subitem.
                 Elegir(frmI.lvIngresos, 1)
                 frmI.cmdEdit.PerformClick()
                 Assert.Equal("Luis", frmI.txtNombre.Text)
                 frmI.txtIngresos.Text = "3200"
                 frmI.cmdEdit.PerformClick()
                 Assert.Equal("3200", frmI.lvIngresos.Items(1).SubItems(2).Text)

                 ' Deleting row 1 of assets, row 1 of debts and row 0 of incomes leaves the
                 ' residence, the edited 8500 debt and the spouse's income.
                 Elegir(frmA.lvActivosCapital, 1)
                 frmA.cmdDelete.PerformClick()
                 Elegir(frmD.lvDeudas, 1)
                 frmD.cmdDelete.PerformClick()
                 Elegir(frmI.lvIngresos, 0)
                 frmI.cmdDelete.PerformClick()
                 Assert.Equal("Residencia", frmA.lvActivosCapital.Items.Cast(Of ListViewItem).Single().Text)
                 Assert.Equal("8500", frmD.lvDeudas.Items.Cast(Of ListViewItem).Single().SubItems(3).Text)
                 Assert.Equal("Cónyuge", frmI.lvIngresos.Items.Cast(Of ListViewItem).Single().Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub CadaPantallaAvisaDeUnCampoMalo()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 Dim frmA As frmActivosCapital = Hijo(Of frmActivosCapital)(frmPrincipal)
                 Dim frmD As frmDeudasLargoPlazo = Hijo(Of frmDeudasLargoPlazo)(frmPrincipal)
                 Dim frmI As frmIngresos = Hijo(Of frmIngresos)(frmPrincipal)
                 ' Eight answers for six message boxes and two detail dialogs, in click order:
                 ' empty name, sales "1,500", the detail with "abc" in row 3 of dgGastoAnt, its
                 ' error box, the reopened detail closed unsaved, then the assets, debts and
                 ' incomes boxes.
                 Responder("OK", "OK", Dialogo(Of frmGastosNegocio)(Sub(frmG)
                                                                     frmG.dgGastoAnt(1, 3).Value = "abc"
                                                                     Pulsar(frmG.cmdSubmit)
                                                                 End Sub),
                           "OK", Dialogo(Of frmGastosNegocio)(Sub(frmG) frmG.Close()), "OK", "OK", "OK")
                 frmN.cmdAdd.PerformClick()
                 frmN.txtNombre.Text = "N" : frmN.txtDescripcion.Text = "D" : frmN.cbPueblo.Text = "Ponce"
                 ' The thousands separator makes "1,500" fail the whole-number rule, and the field
                 ' is reset to "0".
                 frmN.txtVentasNetasAnt.Text = "1,500"
                 frmN.cmdAdd.PerformClick()
                 Assert.Equal("0", frmN.txtVentasNetasAnt.Text)
                 frmN.cmdDetalleG.PerformClick()
                 frmA.txtBase.Text = "100" : frmA.txtFMV.Text = "12.5"
                 frmA.cmdAdd.PerformClick()
                 ' Balance stays empty, and choosing optConyuge without a name gives the last
                 ' message.
                 frmD.txtPagoMensual.Text = "100" : frmD.txtVencimiento.Text = "2030"
                 frmD.cmdAdd.PerformClick()
                 frmI.optConyuge.Checked = True
                 frmI.cmdAdd.PerformClick()
                 ' The previous-year messages take their year from TabAnt's caption, not from a
                 ' fixed number.
                 Assert.Equal({"Negocios|Debe llenar la información del campo 'Nombre'.",
                               "Negocios|Debe escribir un número entero en el campo 'Ventas Netas " & frmN.TabAnt.Text & "'.",
                               "Negocios|Debe escribir un número entero en la cantidad del gasto 'Primas de Seguros " & frmN.TabAnt.Text & "'.",
                               "Activos de Capital|Debe escribir un número entero en el campo 'FMV'.",
                               "Deudas a Largo Plazo|Debe llenar la información del campo 'Balance'.",
                               "Ingresos|Debe especificar el nombre del cónyuge."}, lstMensajes)
                 ' The sum is 0 only if each of the four attempts added nothing.
                 Assert.Equal(0, frmN.lvNegocios.Items.Count + frmA.lvActivosCapital.Items.Count + frmD.lvDeudas.Items.Count + frmI.lvIngresos.Items.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub ElDemoBorraLosActivosPersonalesQueNoPermite()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 ' In the demo gbOA and dtFecha are disabled from the start.
                 Assert.False(frmP.gbOA.Enabled)
                 Assert.False(frmP.dtFecha.Enabled)
                 ' Amounts go into column 1 of rows 0, 1 and 6; the messages show rows 1 and 6 are
                 ' assets the demo does not allow.
                 frmP.dgActivos(1, 0).Value = "700"
                 frmP.dgActivos(1, 1).Value = "500"
                 frmP.dgActivos(1, 6).Value = "900"
                 ' Six answers leave room for boxes shown more than once; Distinct below folds
                 ' such repeats, and unused answers stay queued until the next Responder replaces
                 ' them.
                 Responder("OK", "OK", "OK", "OK", "OK", "OK")
                 frmPrincipal.SaveToolStripMenuItem.PerformClick()
                 ' The save is still refused, because no salutation was chosen.
                 Assert.Equal({"Demo|La versión demo no permite el uso del activo 'Certificados de Depósito'", "Demo|La versión demo no permite el uso del activo 'Joyas'", "Información Personal|La información no puede ser guardada. Debe escoger el saludo correspondiente."}, lstMensajes.Distinct())
                 ' The disallowed amounts are reset to 0 while row 0 keeps 700; CStr compares them
                 ' as text whatever type the cell holds.
                 Assert.Equal({"700", "0", "0"}, {0, 1, 6}.Select(Function(i) CStr(frmP.dgActivos(1, i).Value)))
             End Sub)
    End Sub

End Class
