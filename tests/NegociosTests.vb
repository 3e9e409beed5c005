Imports EstadosFinancieros

Public Class NegociosTests

    <Fact>
    Public Sub SeAñadeUnNegocioConSusActivosSusTresAñosYSuDetalleDeGastos()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 ' Before any data the asset grid already lists 14 rows, and optCorporacion is
                 ' disabled.
                 Assert.Equal(14, frmN.dgActivos.Rows.Count)
                 Assert.False(frmN.optCorporacion.Enabled)
                 Llenar(frmPrincipal)
                 Dim lvi As ListViewItem = frmN.lvNegocios.Items.Cast(Of ListViewItem).Single()
                 Assert.Equal(78, lvi.SubItems.Count)
                 ' The detail's total (1000 + 500 + 200) filled the expense box.
                 Assert.Equal({"Negocio Propio", "Colmado Rivera", "Venta al detal", "Ponce", "300", "2000", "50000", "1700", "20000", "100"}, Enumerable.Range(0, 10).Select(Function(i) lvi.SubItems(i).Text))
                 ' Detail entries are kept in the row itself: the name "Seguridad" at 66 and its
                 ' amount 200 at 67, alongside 1000 at 23 and 500 at 25.
                 Assert.Equal({"1400", "1000", "500", "Seguridad", "200"}, {22, 23, 25, 66, 67}.Select(Function(i) lvi.SubItems(i).Text))
                 ' Each earlier year has its own list; with a single detail amount, subitem 23
                 ' equals the expense at subitem 7 (900, then 800).
                 Assert.Equal({"40000", "900", "15000", "900"}, {6, 7, 8, 23}.Select(Function(i) frmN.lvNegocioAnt.Items(0).SubItems(i).Text))
                 Assert.Equal({"30000", "800", "10000", "800"}, {6, 7, 8, 23}.Select(Function(i) frmN.lvNegocioAntAnt.Items(0).SubItems(i).Text))
                 ' After adding, the entry fields are reset: the name is blank and the grid's
                 ' amount column is back to 0.
                 Assert.Equal("", frmN.txtNombre.Text)
                 Assert.Equal(0, frmN.dgActivos(1, 13).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub UnaCantidadBorradaEnElDetalleDeGastosSePideDeNuevo()
        EnUI(Sub()
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(Principal())
                 Dim objCelda As Object = Nothing
                 ' A cleared cell holds DBNull.Value, as .NET's grid leaves it.
                 Responder(Dialogo(Of frmGastosNegocio)(Sub(frmG)
                                                            frmG.dgGastos(1, 3).Value = DBNull.Value
                                                            Pulsar(frmG.cmdSubmit)
                                                        End Sub), "OK",
                           Dialogo(Of frmGastosNegocio)(Sub(frmG)
                                                            ' On the second opening the cleared amount reads 0,
                                                            ' so the rejected cell was reset before asking
                                                            ' again.
                                                            objCelda = frmG.dgGastos(1, 3).Value
                                                            Pulsar(frmG.cmdSubmit)
                                                        End Sub))
                 ' One click runs the whole exchange queued above: submit, the error box, the
                 ' reopened dialog and its submit.
                 frmN.cmdDetalleG.PerformClick()
                 Assert.Equal({"Negocios|Debe escribir un número entero en la cantidad del gasto 'Primas de Seguros 2025'."}, lstMensajes)
                 Assert.Equal(0, objCelda)
             End Sub)
    End Sub

    <Fact>
    Public Sub LetrasEscritasEnElDetalleDeGastosSePidenDeNuevoYElDetalleSeReabreTrasAñadir()
        EnUI(Sub()
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(Principal())
                 ' Name, description and town are filled so the later cmdAdd passes validation.
                 frmN.txtNombre.Text = "Taller" : frmN.txtDescripcion.Text = "Mecánica" : frmN.cbPueblo.Text = "Ponce"
                 Responder(Dialogo(Of frmGastosNegocio)(Sub(frmG)
                                                            ' Typing through the editing control sends "abc"
                                                            ' through the grid's own commit instead of setting
                                                            ' Value directly.
                                                            Escribir(frmG.dgGastos, 2, "abc")
                                                            Pulsar(frmG.cmdSubmit)
                                                        End Sub), "OK",
                           Dialogo(Of frmGastosNegocio)(Sub(frmG) Pulsar(frmG.cmdSubmit)))
                 frmN.cmdDetalleG.PerformClick()
                 Assert.Equal({"Negocios|Debe escribir un número entero en la cantidad del gasto 'Renta 2025'."}, lstMensajes)
                 frmN.cmdAdd.PerformClick()
                 ' After cmdAdd the detail dialog is expected again; Pendientes of 0 shows this
                 ' answer was used, so the dialog did open.
                 Responder(Dialogo(Of frmGastosNegocio)(Sub(frmG) Pulsar(frmG.cmdSubmit)))
                 frmN.cmdDetalleG.PerformClick()
                 Assert.Equal(0, Pendientes)
             End Sub)
    End Sub

End Class
