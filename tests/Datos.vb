Imports EstadosFinancieros

''' <summary>Types a client's data on every screen of a main window, through its controls and buttons.</summary>
Module Datos

    ''' <summary>The accountant's info.txt, as frmCompanyInfo writes it.</summary>
    Public Const strInfo As String = "Pérez & Asociados" & vbLf & "Calle 1" & vbLf & "Suite 2" & vbLf & "Ponce" & vbLf & "Puerto Rico" & vbLf & "00716" & vbLf & "787-555-0100" & vbLf & "787-555-0101" & vbLf & "CPA-1234" & vbLf & "CPA" & vbLf

    ''' <summary>
    ''' Fills every screen of one client through the same controls and buttons a user would use.
    ''' Every total asserted elsewhere comes from these numbers.
    ''' </summary>
    Public Sub Llenar(ByVal frmPrincipal As frmMain)
        Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
        frmP.saludo_sel.Text = "Sra."
        frmP.nombre_txt.Text = "Ana"
        frmP.apellido.Text = "Rivera"
        frmP.pueblo.Text = "Ponce"
        ' Column 1 holds the amounts. Rows 0, 2, 5 and 8 come out as Efectivo, Cuentas por Cobrar,
        ' Vehículos de Motor and Otros Activos, giving 5000 + 1200 + 15000 + 800.
        frmP.dgActivos(1, 0).Value = "5000"
        frmP.dgActivos(1, 2).Value = "1200"
        frmP.dgActivos(1, 5).Value = "15000"
        frmP.dgActivos(1, 8).Value = "800"
        frmP.dgPasivos(1, 0).Value = "300"
        frmP.dgPasivos(1, 2).Value = "2500"
        frmP.dgPasivos(1, 5).Value = "400"

        Dim frmA As frmActivosCapital = Hijo(Of frmActivosCapital)(frmPrincipal)
        frmA.optResidencia.Checked = True
        frmA.txtBase.Text = "100000"
        frmA.txtFMV.Text = "150000"
        ' The statements show each property at txtFMV. The estimated taxes of 8,500 come from
        ' (150000 − 100000) × 15% = 7,500 plus (90000 − 80000) × 10% = 1,000.
        frmA.nupPorciento.Value = 15
        frmA.cmdAdd.PerformClick()
        frmA.optPropiedadInmueble.Checked = True
        frmA.txtDescripcion.Text = "Casa de playa"
        frmA.txtBase.Text = "80000"
        frmA.txtFMV.Text = "90000"
        frmA.nupPorciento.Value = 10
        frmA.cmdAdd.PerformClick()

        Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
        frmN.txtNombre.Text = "Colmado Rivera"
        frmN.txtDescripcion.Text = "Venta al detal"
        frmN.cbPueblo.Text = "Ponce"
        frmN.txtPasivosCorrientes.Text = "300"
        frmN.txtDeudasLargoPlazo.Text = "2000"
        frmN.txtVentasNetas.Text = "50000"
        frmN.txtVentasNetasAnt.Text = "40000"
        frmN.txtVentasNetasAntAnt.Text = "30000"
        frmN.txtCosto.Text = "20000"
        frmN.txtCostoAnt.Text = "15000"
        frmN.txtCostoAntAnt.Text = "10000"
        ' Rows 0 to 13 get 100, 200 … 1400, which sums to 10,500. Less 300 + 2,000 of debts, that
        ' is the 8,200 interest in the business.
        For intFila As Integer = 0 To 13
            frmN.dgActivos(1, intFila).Value = (intFila + 1) * 100
        Next
        ' The filling of frmGastosNegocio is handed over before cmdDetalleG is clicked, so it is
        ' ready when that dialog shows.
        Responder(Dialogo(Of frmGastosNegocio)(Sub(frmG)
                                                   ' Rows 0 and 2 of the current year appear as
                                                   ' Salarios 1,000 and Renta 500. With the 200 for
                                                   ' "Seguridad", the year's expenses total 1,700; the
                                                   ' prior years have 900 and 800.
                                                   frmG.dgGastos(1, 0).Value = "1000"
                                                   frmG.dgGastos(1, 2).Value = "500"
                                                   frmG.txtGasto1.Text = "Seguridad"
                                                   frmG.nudGasto1.Value = 200
                                                   frmG.dgGastoAnt(1, 0).Value = "900"
                                                   frmG.dgGastoAntAnt(1, 0).Value = "800"
                                                   Pulsar(frmG.cmdSubmit)
                                               End Sub))
        frmN.cmdDetalleG.PerformClick()
        frmN.cmdAdd.PerformClick()

        Dim frmD As frmDeudasLargoPlazo = Hijo(Of frmDeudasLargoPlazo)(frmPrincipal)
        frmD.optPersonal.Checked = True
        frmD.txtPagoMensual.Text = "250"
        frmD.txtVencimiento.Text = "2030"
        frmD.txtBalance.Text = "9000"
        frmD.nupPorciento.Value = 8
        frmD.cmdAdd.PerformClick()

        Dim frmI As frmIngresos = Hijo(Of frmIngresos)(frmPrincipal)
        ' The main income is entered first and the spouse's second, the spouse with a name. The
        ' screen ends with two rows.
        frmI.optPrincipal.Checked = True
        frmI.optTrabajo.Checked = True
        frmI.txtIngresos.Text = "4000"
        frmI.txtLugar.Text = "Hospital Damas"
        frmI.txtPuesto.Text = "Enfermera"
        frmI.cmdAdd.PerformClick()
        frmI.optConyuge.Checked = True
        frmI.txtNombre.Text = "Luis"
        frmI.txtIngresos.Text = "3000"
        frmI.txtLugar.Text = "Banco Popular"
        frmI.txtPuesto.Text = "Cajero"
        frmI.cmdAdd.PerformClick()
    End Sub

End Module
