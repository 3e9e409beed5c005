Imports System.IO
Imports EstadosFinancieros

''' <summary>
''' Tests of main-window menu commands; each runs on the UI thread through EnUI and opens a fresh
''' main window with Principal, so dialogs are answered by the queued Responder answers.
''' </summary>
Public Class MenusTests

    <Fact>
    Public Sub ElDemoNoCambiaElDirectorioPorDefecto()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 ' The eleventh line (index 10) holds the data path that the dialog shows and that
                 ' the last assertion reads back.
                 File.WriteAllLines("c:/ObviZo/EFP/info.txt", {"", "", "", "", "", "", "", "", "", "CPA", "/datos"})
                 Dim strTrasCancelar As String = Nothing
                 ' Answers are used in order: the first presses cmdDialog and "Cancel" dismisses
                 ' what it opens; the path dialog is on top again, so the second records its text,
                 ' types another path and saves, and "OK" closes the Demo box.
                 Responder(Dialogo(Of frmDataPath)(Sub(frmRuta) Pulsar(frmRuta.cmdDialog)), "Cancel",
                           Dialogo(Of frmDataPath)(Sub(frmRuta)
                                                      strTrasCancelar = frmRuta.txtPath.Text
                                                      frmRuta.txtPath.Text = "/otro"
                                                      Pulsar(frmRuta.cmdSave)
                                                  End Sub), "OK")
                 ' The timer keeps ticking inside the modal dialogs' message loops, so this call
                 ' returns once the queued answers have closed them.
                 frmPrincipal.DataPathToolStripMenuItem.PerformClick()
                 Assert.Equal("/datos", strTrasCancelar)
                 Assert.Equal({"Demo|El Demo no permite cambiar el directorio por defecto ('data path')."}, lstMensajes)
                 Assert.Equal("/datos", File.ReadAllLines("c:/ObviZo/EFP/info.txt")(10))
             End Sub)
    End Sub

    <Fact>
    Public Sub LaInformacionDeLaCompañiaSeGuardaYSeLeeConSusCamposBloqueadosEnElDemo()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 File.WriteAllLines("c:/ObviZo/EFP/info.txt", {"Pérez & Asociados", "Calle 1", "Suite 2", "Ponce", "Puerto Rico", "00716", "787-555-0100", "787-555-0101", "CPA-1234", "CPA", "/datos"})
                 Dim blnBloqueados As Boolean
                 Responder(Dialogo(Of frmCompanyInfo)(Sub(frmCia)
                                                         ' True only when none of info_co, info_tel and
                                                         ' info_lic is enabled as the dialog opens.
                                                         blnBloqueados = Not (frmCia.info_co.Enabled Or frmCia.info_tel.Enabled Or frmCia.info_lic.Enabled)
                                                         frmCia.optContador.Checked = True
                                                         Pulsar(frmCia.cmdSave)
                                                     End Sub))
                 frmPrincipal.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem.PerformClick()
                 Assert.True(blnBloqueados)
                 ' Only the tenth line changes, from "CPA" to "Contador"; the other lines come
                 ' back as written, accents and ampersand included.
                 Assert.Equal({"Pérez & Asociados", "Calle 1", "Suite 2", "Ponce", "Puerto Rico", "00716", "787-555-0100", "787-555-0101", "CPA-1234", "Contador", "/datos"}, File.ReadAllLines("c:/ObviZo/EFP/info.txt"))
                 Dim strLeido As String = ""
                 ' Reopening shows what was saved: info_co gets the first line and lblNombre
                 ' follows the saved choice; Close ends the dialog without saving.
                 Responder(Dialogo(Of frmCompanyInfo)(Sub(frmCia)
                                                         strLeido = frmCia.info_co.Text & "|" & frmCia.lblNombre.Text
                                                         frmCia.Close()
                                                     End Sub))
                 frmPrincipal.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem.PerformClick()
                 Assert.Equal("Pérez & Asociados|Nombre del Contador:", strLeido)
             End Sub)
    End Sub

    <Fact>
    Public Sub LaAyudaPideSuPaginaAlVisorYElSitioSuDireccion()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 ' The stub lives four folders above the test assembly; the log is deleted first
                 ' so lines from an earlier run cannot satisfy the wait.
                 Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(MenusTests).Assembly.Location), "../../../../stubs/helpviewer")))
                 File.Delete("helpviewer.log")
                 frmPrincipal.ShowHelpToolStripMenuItem.PerformClick()
                 frmPrincipal.ObviZoWebsiteToolStripMenuItem.PerformClick()
                 ' The viewer runs outside this process, so the log is polled every 100 ms for up
                 ' to ten seconds until it has two lines, one per menu command.
                 Dim dtLimite As Date = Now.AddSeconds(10)
                 Do While (Not File.Exists("helpviewer.log") OrElse File.ReadAllLines("helpviewer.log").Length < 2) And Now < dtLimite
                     Threading.Thread.Sleep(100)
                 Loop
                 Dim strLineas() As String = File.ReadAllLines("helpviewer.log")
                 ' Iniciar links "C:" to "c:" inside the temp folder, so the capitalised help path
                 ' names a file that exists.
                 Assert.Contains("Ayuda: página C:/ObviZo/EFP/Help/index.htm (C:/ObviZo/EFP/Help/index.htm existe)", strLineas)
                 Assert.Contains(strLineas, Function(l) l.StartsWith("Ayuda: página http://www.obvizopr.com"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ElCuestionarioSeAbreEnExcelComoUnLibroNuevo()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 ' Removed first so only a copy made by this click can match the template byte for
                 ' byte.
                 File.Delete("cuestionario1.xlsx")
                 frmPrincipal.CuestionarioDeEstadosFinancierosToolStripMenuItem.PerformClick()
                 Assert.Equal(File.ReadAllBytes("c:/ObviZo/EFP/cuestionario.xlsx"), File.ReadAllBytes("cuestionario1.xlsx"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ElInstaladorDeMonoVaciaElSerialGuardado()
        Iniciar()
        File.WriteAllText("c:/ObviZo/EFP/serial.dat", "12345678-EFPABC")
        ' installutil takes an argument that starts with "/" for an option, so the program is named relatively.
        Dim strPrograma As String = New Uri(strCarpeta & "/").MakeRelativeUri(New Uri(GetType(Installer1).Assembly.Location)).ToString()
        Dim objInfo As New ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe """ & strPrograma & """") With {.UseShellExecute = False}
        ' EnvironmentVariables only reach the child when UseShellExecute is False; the installer
        ' needs the same MONO_IOMAP as the test host.
        objInfo.EnvironmentVariables("MONO_IOMAP") = "all"
        Process.Start(objInfo).WaitForExit(60000)
        ' The serial must be emptied, not deleted, since ReadAllText throws on a missing file; an
        ' installer that does not finish in 60 seconds shows up here as a failed comparison.
        Assert.Equal("", File.ReadAllText("c:/ObviZo/EFP/serial.dat"))
    End Sub

End Class
