Imports System.IO
Imports EstadosFinancieros

Public Class ArchivoTests

    <Fact>
    Public Sub UnArchivoGuardadoSeAbreDespuesDeNuevoConCadaPantallaComoEstaba()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Llenar(frmPrincipal)
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 Dim lstAntes As List(Of String) = Pantallas(frmPrincipal)
                 Dim strRuta As String = Path.Combine(strCarpeta, "cliente.fsf")
                 CarpetaDeDatos()
                 Responder(Archivo(strRuta))
                 frmPrincipal.SaveAsToolStripMenuItem.PerformClick()
                 Assert.Equal("IP***", File.ReadAllLines(strRuta)(0))

                 Responder("No")
                 frmPrincipal.NToolStripMenuItem.PerformClick()
                 Assert.Equal("", Hijo(Of frmInfoPersonal)(frmPrincipal).nombre_txt.Text)
                 Assert.Equal(0, frmN.lvNegocios.Items.Count)

                 Responder(Archivo(strRuta))
                 frmPrincipal.OpenToolStripMenuItem.PerformClick()
                 Assert.Equal(0, Pendientes)
                 Assert.Equal(lstAntes, Pantallas(frmPrincipal))
             End Sub)
    End Sub

    <Fact>
    Public Sub UnArchivoSinLaCabeceraSeRechazaYLosDatosQuedan()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 Dim strRuta As String = Path.Combine(strCarpeta, "otro.fsf")
                 CarpetaDeDatos()
                 File.WriteAllText(strRuta, "XX***" & vbCrLf)
                 frmP.nombre_txt.Text = "Ana"
                 Responder("No", Archivo(strRuta), "OK")
                 frmPrincipal.OpenToolStripMenuItem.PerformClick()
                 Assert.Equal("Open / Abrir|El archivo seleccionado no es un archivo válido.", lstMensajes(1))
                 Assert.Equal("Ana", frmP.nombre_txt.Text)
             End Sub)
    End Sub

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
                 Assert.Same(frmP, frmPrincipal.ActiveMdiChild)
             End Sub)
    End Sub

    <Fact>
    Public Sub AlCerrarLaVentanaPreguntaSiGuardarYCancelarLaDejaAbierta()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Hijo(Of frmInfoPersonal)(frmPrincipal).nombre_txt.Text = "Ana"
                 Responder("Cancel")
                 frmPrincipal.Close()
                 Assert.Equal({"Guardar|¿Desea guardar el archivo de datos?"}, lstMensajes)
                 Assert.True(frmPrincipal.Visible)
                 Responder("Yes", "OK")
                 frmPrincipal.Close()
                 Assert.Equal("Información Personal|La información no puede ser guardada. Debe escoger el saludo correspondiente.", lstMensajes(1))
                 Assert.True(frmPrincipal.Visible)
             End Sub)
    End Sub

    ''' <summary>The data folder (Directorio por Defecto) where the file dialogs open, in info.txt.</summary>
    Private Sub CarpetaDeDatos()
        File.WriteAllLines("c:/ObviZo/EFP/info.txt", {"", "", "", "", "", "", "", "", "", "CPA", strCarpeta})
    End Sub

    ''' <summary>What every screen shows, as text.</summary>
    Private Function Pantallas(ByVal frmPrincipal As frmMain) As List(Of String)
        Dim lst As New List(Of String)
        Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
        lst.Add(String.Join("|", frmP.saludo_sel.Text, frmP.nombre_txt.Text, frmP.apellido.Text, frmP.pueblo.Text, frmP.dtFecha.Text, frmP.nupCantidad.Value, frmP.nupPrecio.Value, frmP.txtNombreOA.Text))
        lst.AddRange(From r As DataGridViewRow In frmP.dgActivos.Rows Select CStr(r.Cells(1).Value))
        lst.AddRange(From r As DataGridViewRow In frmP.dgPasivos.Rows Select CStr(r.Cells(1).Value))
        Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
        For Each lv As ListView In {Hijo(Of frmActivosCapital)(frmPrincipal).lvActivosCapital, frmN.lvNegocios, frmN.lvNegocioAnt, frmN.lvNegocioAntAnt, Hijo(Of frmDeudasLargoPlazo)(frmPrincipal).lvDeudas, Hijo(Of frmIngresos)(frmPrincipal).lvIngresos}
            lst.AddRange(From i As ListViewItem In lv.Items Select String.Join("|", From s As ListViewItem.ListViewSubItem In i.SubItems Select s.Text))
        Next
        Return lst
    End Function

End Class
