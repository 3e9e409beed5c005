Imports System.IO
Imports EstadosFinancieros

''' <summary>
''' Tests that save, open, new and close go through their prompts in order and carry every screen's
''' data to and from a .fsf file. Each test runs its body through EnUI and reads the replies it gave
''' to Responder back against lstMensajes.
''' </summary>
Public Class ArchivoTests

    ''' <summary>
    ''' Save As followed by Open must bring back exactly what Pantallas saw before, after New has
    ''' emptied the screens in between.
    ''' </summary>
    <Fact>
    Public Sub UnArchivoGuardadoSeAbreDespuesDeNuevoConCadaPantallaComoEstaba()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Llenar(frmPrincipal)
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 ' The snapshot is taken before saving, so the comparison at the end covers the
                 ' full round trip: save, clear, reopen.
                 Dim lstAntes As List(Of String) = Pantallas(frmPrincipal)
                 Dim strRuta As String = Path.Combine(strCarpeta, "cliente.fsf")
                 ' The file dialogs open in the folder named in info.txt, so it has to be written
                 ' before Save As is clicked.
                 CarpetaDeDatos()
                 Responder(Archivo(strRuta))
                 frmPrincipal.SaveAsToolStripMenuItem.PerformClick()
                 ' A saved file's first line is the IP*** header. The next test shows that Open
                 ' rejects a file without it.
                 Assert.Equal("IP***", File.ReadAllLines(strRuta)(0))

                 ' "No" declines the save offered before New. Without it, New would stop to save
                 ' the data typed by Llenar.
                 Responder("No")
                 frmPrincipal.NewToolStripMenuItem.PerformClick()
                 Assert.Equal("", Hijo(Of frmInfoPersonal)(frmPrincipal).nombre_txt.Text)
                 Assert.Equal(0, frmN.lvNegocios.Items.Count)

                 Responder(Archivo(strRuta))
                 frmPrincipal.OpenToolStripMenuItem.PerformClick()
                 ' Pendientes is 0 when every reply handed to Responder was used. The cancel test
                 ' below expects 1 for its one unused Cancel.
                 Assert.Equal(0, Pendientes)
                 Assert.Equal(lstAntes, Pantallas(frmPrincipal))
             End Sub)
    End Sub

    ''' <summary>
    ''' A file whose first line is not the expected header is refused, and what is on screen stays
    ''' as it was.
    ''' </summary>
    <Fact>
    Public Sub UnArchivoSinLaCabeceraSeRechazaYLosDatosQuedan()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 Dim strRuta As String = Path.Combine(strCarpeta, "otro.fsf")
                 CarpetaDeDatos()
                 ' The file has the header's shape but the wrong letters, so only the header check
                 ' can reject it.
                 File.WriteAllText(strRuta, "XX***" & vbCrLf)
                 frmP.nombre_txt.Text = "Ana"
                 ' The replies come in prompt order: "No" to saving the typed name, the path to
                 ' the open dialog, and "OK" to the error. That is why the error is
                 ' lstMensajes(1), the second message.
                 Responder("No", Archivo(strRuta), "OK")
                 frmPrincipal.OpenToolStripMenuItem.PerformClick()
                 Assert.Equal("Open / Abrir|El archivo seleccionado no es un archivo válido.", lstMensajes(1))
                 Assert.Equal("Ana", frmP.nombre_txt.Text)
             End Sub)
    End Sub

    ''' <summary>
    ''' With a salutation and a first name but no last name, saving stops at the last-name field.
    ''' </summary>
    <Fact>
    Public Sub GuardarConUnCampoRequeridoVacioSeDetieneEnSuMensaje()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 frmP.saludo_sel.Text = "Sr."
                 frmP.nombre_txt.Text = "Juan"
                 Responder("OK")
                 frmPrincipal.SaveToolStripMenuItem.PerformClick()
                 Assert.Equal({"Información Personal|La información no puede ser guardada. Debe llenar la información del campo 'Apellidos'."}, lstMensajes)
                 ' The screen with the missing field is left as the active MDI child, so the user
                 ' lands where the data is needed.
                 Assert.Same(frmP, frmPrincipal.ActiveMdiChild)
             End Sub)
    End Sub

    ''' <summary>
    ''' Closing the main window walks through three paths, and the window stays visible in each:
    ''' Cancel on the question, Yes with a failed check, and Yes with Cancel in the save dialog.
    ''' </summary>
    <Fact>
    Public Sub AlCerrarLaVentanaPreguntaSiGuardarYCancelarLaDejaAbierta()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Hijo(Of frmInfoPersonal)(frmPrincipal).nombre_txt.Text = "Ana"
                 Responder("Cancel")
                 frmPrincipal.Close()
                 Assert.Equal({"Guardar|¿Desea guardar el archivo de datos?"}, lstMensajes)
                 Assert.True(frmPrincipal.Visible)
                 ' "Yes" leads to the save checks. With no salutation chosen, the check fails, its
                 ' message is the second one, and closing is halted.
                 Responder("Yes", "OK")
                 frmPrincipal.Close()
                 Assert.Equal("Información Personal|La información no puede ser guardada. Debe escoger el saludo correspondiente.", lstMensajes(1))
                 Assert.True(frmPrincipal.Visible)
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 frmP.saludo_sel.Text = "Sra."
                 frmP.apellido.Text = "Rivera"
                 frmP.pueblo.Text = "Ponce"
                 ' With the required fields now filled, the save gets as far as the file dialog,
                 ' so the data folder has to exist.
                 CarpetaDeDatos()
                 ' Cancel in the save dialog brings the "Cancelado" notice, and the window still
                 ' does not close.
                 Responder("Yes", "Cancel", "OK")
                 frmPrincipal.Close()
                 Assert.Equal("Cancelado|La información no ha sido guardada.", lstMensajes(1))
                 Assert.True(frmPrincipal.Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' A save started from New or Open and then cancelled must leave the data in place and go no
    ''' further.
    ''' </summary>
    <Fact>
    Public Sub SiSeCancelaElGuardadoPedidoAntesDeNuevoOAbrirLosDatosQuedan()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Llenar(frmPrincipal)
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 CarpetaDeDatos()
                 Responder("Yes", "Cancel", "OK")
                 frmPrincipal.NewToolStripMenuItem.PerformClick()
                 Assert.Equal("Ana", frmP.nombre_txt.Text)
                 ' The last Cancel would answer the open dialog, which must not come.
                 Responder("Yes", "Cancel", "OK", "Cancel")
                 frmPrincipal.OpenToolStripMenuItem.PerformClick()
                 ' The one reply left over is the trailing Cancel. This shows the open dialog was
                 ' never reached after the cancelled save.
                 Assert.Equal(1, Pendientes)
                 Assert.Equal("Ana", frmP.nombre_txt.Text)
             End Sub)
    End Sub

    ''' <summary>
    ''' A saved file is edited by hand in three ways, and each version must still open. These cover
    ''' a detail line of the wrong length, a detail block placed early, and a blank amount.
    ''' </summary>
    <Fact>
    Public Sub UnNegocioConSuDetalleDeOtraFormaSeAbreConLoQueLeSigueSeGuardaYSeEdita()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Llenar(frmPrincipal)
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 Dim strRuta As String = Path.Combine(strCarpeta, "negocio.fsf")
                 CarpetaDeDatos()
                 Responder(Archivo(strRuta))
                 frmPrincipal.SaveAsToolStripMenuItem.PerformClick()
                 ' Lines 9 to 16: NG***, the three years, DNG*** and the three years' detail.
                 Dim lstArchivo As List(Of String) = File.ReadAllLines(strRuta).ToList()
                 ' Each run rewrites the file, declines the save prompt with "No" and opens the
                 ' file again through the menu.
                 Dim Abrir = Sub(lstLineas As IEnumerable(Of String))
                                 File.WriteAllLines(strRuta, lstLineas)
                                 Responder("No", Archivo(strRuta))
                                 frmPrincipal.OpenToolStripMenuItem.PerformClick()
                             End Sub

                 ' A detail of another length is left out, and the debt and incomes after it are read.
                 Abrir(lstArchivo.Take(14).Concat({"1000&@&0"}).Concat(lstArchivo.Skip(15)))
                 ' The deadline has one debt and two incomes, as Llenar entered them. The counts
                 ' show that reading stayed in step past the short line.
                 Assert.Equal({1, 2}, {Hijo(Of frmDeudasLargoPlazo)(frmPrincipal).lvDeudas.Items.Count, Hijo(Of frmIngresos)(frmPrincipal).lvIngresos.Items.Count})
                 Assert.Equal("0", frmN.lvNegocios.Items(0).SubItems(23).Text)

                 ' DNG*** right after the current year, with one detail line of 40 fields.
                 Abrir(lstArchivo.Take(11).Concat({"DNG***", String.Join("&@&", Enumerable.Repeat("700", 40))}).Concat(lstArchivo.Skip(17)))
                 frmPrincipal.SaveToolStripMenuItem.PerformClick()
                 ' After the save, each of the three year rows carries the same 78 subitems.
                 Assert.Equal({78, 78, 78}, {frmN.lvNegocios, frmN.lvNegocioAnt, frmN.lvNegocioAntAnt}.Select(Function(lv) lv.Items(0).SubItems.Count))
                 ' The saved file puts the current year's detail back at element 14, and its
                 ' fortieth field (index 39) keeps the 700 that was written.
                 Assert.Equal("700", File.ReadAllLines(strRuta)(14).Split({"&@&"}, StringSplitOptions.None)(39))

                 ' A blank amount in the detail counts as 0 when the business is edited.
                 Abrir(lstArchivo.Take(14).Concat({lstArchivo(14).Replace("1000&@&0&@&", "1000&@&&@&")}).Concat(lstArchivo.Skip(15)))
                 Elegir(frmN.lvNegocios, 0)
                 frmN.cmdEdit.PerformClick()
                 ' Editing has to get past the blank amount. The test checks this by the state of
                 ' txtGastos and cmdAdd after cmdEdit.
                 Assert.False(frmN.txtGastos.Enabled)
                 Assert.False(frmN.cmdAdd.Enabled)
             End Sub)
    End Sub

    ''' <summary>The data folder (Directorio por Defecto) where the file dialogs open, in info.txt.</summary>
    Private Sub CarpetaDeDatos()
        ' The data folder goes on the eleventh line, index 10, after nine blank lines and the
        ' "CPA" line. These are the same positions strInfo fills.
        File.WriteAllLines("c:/ObviZo/EFP/info.txt", {"", "", "", "", "", "", "", "", "", "CPA", strCarpeta})
    End Sub

    ''' <summary>What every screen shows, as text.</summary>
    Private Function Pantallas(ByVal frmPrincipal As frmMain) As List(Of String)
        ' Entries come in a fixed order, so Assert.Equal on two snapshots compares screen by
        ' screen and row by row. The order is: personal data, then the two grids' amounts, then
        ' each list's rows joined with "|".
        Dim lst As New List(Of String)
        Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
        lst.Add(String.Join("|", frmP.saludo_sel.Text, frmP.nombre_txt.Text, frmP.apellido.Text, frmP.pueblo.Text, frmP.dtFecha.Text, frmP.nupCantidad.Value, frmP.nupPrecio.Value, frmP.txtNombreOA.Text))
        ' Column 1 of each grid holds the amounts. CStr turns an empty cell into "" so that rows
        ' with no value still take their place.
        lst.AddRange(From r As DataGridViewRow In frmP.dgActivos.Rows Select CStr(r.Cells(1).Value))
        lst.AddRange(From r As DataGridViewRow In frmP.dgPasivos.Rows Select CStr(r.Cells(1).Value))
        Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
        For Each lv As ListView In {Hijo(Of frmActivosCapital)(frmPrincipal).lvActivosCapital, frmN.lvNegocios, frmN.lvNegocioAnt, frmN.lvNegocioAntAnt, Hijo(Of frmDeudasLargoPlazo)(frmPrincipal).lvDeudas, Hijo(Of frmIngresos)(frmPrincipal).lvIngresos}
            lst.AddRange(From i As ListViewItem In lv.Items Select String.Join("|", From s As ListViewItem.ListViewSubItem In i.SubItems Select s.Text))
        Next
        Return lst
    End Function

End Class
