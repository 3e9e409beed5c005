Imports System.IO
Imports EstadosFinancieros

''' <summary>
''' Tests of the Word documents: engagement letter, invoice and business detail. Each is read from
''' the Documento1.txt that Word writes.
''' </summary>
Public Class DocumentosTests

    ''' <summary>Clicks the menu item and returns the document made, or Nothing.</summary>
    Private Function Hacer(ByVal mnu As ToolStripMenuItem) As String
        ' Deleting first means a file left by an earlier run is never read as the new document. A
        ' missing file therefore means nothing was made.
        File.Delete("Documento1.txt")
        mnu.PerformClick()
        Return If(File.Exists("Documento1.txt"), File.ReadAllText("Documento1.txt"), Nothing)
    End Function

    ''' <summary>The three amounts of the detail's row with the label.</summary>
    Private Function Fila(ByVal strDocumento As String, ByVal strEtiqueta As String) As String
        ' The label is followed by two spaces, so "Renta" cannot match a longer label. An empty
        ' label finds the header line that starts with spaces, which holds the years.
        Dim strLinea As String = strDocumento.Split({vbCrLf}, StringSplitOptions.None).First(Function(l) l.StartsWith(strEtiqueta & "  "))
        ' From character 51 on, the amounts are separated by runs of spaces. Splitting with
        ' RemoveEmptyEntries and joining with one space gives, for example, "$50,000 $40,000
        ' $30,000".
        Return String.Join(" ", Mid(strLinea, 51).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Private Function Cliente(Optional ByVal strBoton As String = "Compilación") As frmMain
        Dim frmPrincipal As frmMain = Principal(strBoton)
        ' strInfo supplies the firm's name, address and license that the letter and invoice print.
        File.WriteAllText("c:/ObviZo/EFP/info.txt", strInfo)
        Llenar(frmPrincipal)
        Return frmPrincipal
    End Function

    <Fact>
    Public Sub LaCartaDeCompromisoDeUnaRevisionLlevaSusServiciosYHonorarios()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Cliente("Revisión")
                 Dim blnServiciosALaVista As Boolean
                 Responder(Dialogo(Of frmEngage)(Sub(f)
                                                     ' The services group must be visible, enabled and
                                                     ' fully inside Panel1. Only then can the user reach
                                                     ' txtServicios.
                                                     blnServiciosALaVista = f.gbServicios.Visible AndAlso f.gbServicios.Enabled AndAlso f.Panel1.ClientRectangle.Contains(f.gbServicios.Bounds)
                                                     f.nudFees.Value = 987654.32D
                                                     f.chkIncluir.Checked = True
                                                     f.txtServicios.Text = "We will also prepare your income tax return."
                                                     Pulsar(f.cmdSubmit)
                                                 End Sub))
                 Dim strCarta As String = Hacer(frmPrincipal.EngagementLetterToolStripMenuItem)
                 Assert.Contains("Dear Mrs. Ana Rivera:", strCarta)
                 Assert.Contains("      1.  We will review, from information you provide, your statement of financial condition as of February 29, 1876", strCarta)
                 Assert.Contains("      2.  We will also prepare your income tax return.", strCarta)
                 Assert.True(blnServiciosALaVista)
                 ' 987654.32 is printed with thousands separators and two decimals as $987,654.32.
                 Assert.Contains("Our fee for these services will be $987,654.32.", strCarta)
                 Assert.Contains("Pérez & Asociados" & vbCrLf & "License No. CPA-1234", strCarta)
             End Sub)
    End Sub

    <Fact>
    Public Sub SinElNombreDelClienteNoSeHaceLaCarta()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Hijo(Of frmInfoPersonal)(frmPrincipal).saludo_sel.Text = "Sr."
                 Responder("OK")
                 ' Only a salutation is given, so the letter stops at the missing name and no
                 ' document is written.
                 Assert.Null(Hacer(frmPrincipal.EngagementLetterToolStripMenuItem))
                 Assert.Equal({"Información Personal|No se puede crear la carta de compromiso. Debe llenar la información del campo 'Nombre'."}, lstMensajes)
             End Sub)
    End Sub

    <Fact>
    Public Sub LaFacturaSeHaceEnEspañolYEnIngles()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Cliente()
                 Dim Honorarios = Dialogo(Of frmFactura)(Sub(f)
                                                             f.nudFees.Value = 750
                                                             Pulsar(f.cmdSubmit)
                                                         End Sub)
                 ' The same dialog filling is given before each menu click, one per invoice, since
                 ' each click asks for the fee again.
                 Responder(Honorarios)
                 Dim strFactura As String = Hacer(frmPrincipal.EspañolToolStripMenuItem1)
                 ' strInfo's town, country and postal code are joined on one line as "town,
                 ' country postal code".
                 Assert.StartsWith("Pérez & Asociados" & vbCrLf & "Calle 1" & vbCrLf & "Suite 2" & vbCrLf & "Ponce, Puerto Rico 00716" & vbCrLf & "Tel. 787-555-0100", strFactura)
                 Assert.Contains("Cliente: Sra. Ana Rivera" & vbCrLf & "Ponce", strFactura)
                 Assert.Matches("Compilación del estado de situación financiera personal al 29 de febrero de 1876 +\$750\.00", strFactura)
                 Assert.Matches("Total +\$750\.00", strFactura)
                 Responder(Honorarios)
                 strFactura = Hacer(frmPrincipal.InglesToolStripMenuItem)
                 Assert.Contains("INVOICE" & vbCrLf & "Date: ", strFactura)
                 Assert.Contains("Client: Mrs. Ana Rivera", strFactura)
                 Assert.Matches("Compilation of the personal statement of financial condition as of February 29, 1876 +\$750\.00", strFactura)
             End Sub)
    End Sub

    <Fact>
    Public Sub ElDetalleDelNegocioEscogidoSeHaceEnEspañolYEnIngles()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Cliente()
                 Dim Enviar = Sub(f As frmIGN) Pulsar(f.cmdSubmit)
                 Responder(Dialogo(Of frmIGN)(Enviar))
                 ' Submitting with no business checked yields no document.
                 Assert.Null(Hacer(frmPrincipal.EspañolToolStripMenuItem))
                 Dim Escoger = Dialogo(Of frmIGN)(Sub(f)
                                                      Assert.Equal("Colmado Rivera|Venta al detal", f.lvIGN.Items(0).Text & "|" & f.lvIGN.Items(0).SubItems(1).Text)
                                                      f.lvIGN.Items(0).Checked = True
                                                      Enviar(f)
                                                  End Sub)
                 Responder(Escoger)
                 Dim strDetalle As String = Hacer(frmPrincipal.EspañolToolStripMenuItem)
                 Assert.Contains("Colmado Rivera" & vbCrLf & "Venta al detal" & vbCrLf & "Ponce", strDetalle)
                 ' Gross profit is 50000 − 20000 = 30,000, and net income is 30000 − 1,700 =
                 ' 28,300. The prior years give 40000 − 15000 − 900 = 24,100 and 30000 − 10000 −
                 ' 800 = 19,200.
                 Assert.Equal({"2025 2024 2023", "$50,000 $40,000 $30,000", "$20,000 $15,000 $10,000", "$30,000 $25,000 $20,000", "$1,000 $900 $800", "$500 $0 $0", "$200 $0 $0", "$1,700 $900 $800", "$28,300 $24,100 $19,200"},
                              {"", "Ventas netas", "Costo de ventas", "Ganancia bruta", "  Salarios", "  Renta", "  Seguridad", "Total de gastos", "Ingreso neto"}.Select(Function(s) Fila(strDetalle, s)))
                 Responder(Escoger)
                 strDetalle = Hacer(frmPrincipal.InglésToolStripMenuItem)
                 Assert.Equal({"$30,000 $25,000 $20,000", "$1,000 $900 $800", "$0 $0 $0", "$28,300 $24,100 $19,200"},
                              {"Gross profit", "  Salaries", "  Gain or loss on sale of assets", "Net income"}.Select(Function(s) Fila(strDetalle, s)))
             End Sub)
    End Sub

End Class
