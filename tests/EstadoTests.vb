Imports System.IO
Imports EstadosFinancieros

''' <summary>
''' Tests of the financial statement in Spanish and English, with its totals, and of the checks that
''' stop it before any document is written.
''' </summary>
Public Class EstadoTests

    ''' <summary>The amount on the statement's line that begins with the label.</summary>
    Private Function Valor(ByVal strDocumento As String, ByVal strEtiqueta As String) As String
        ' The amount sits in the 15 characters starting at character 61 of the line. Trim removes
        ' the padding.
        Dim strLinea As String = strDocumento.Split({vbCrLf}, StringSplitOptions.None).First(Function(l) l.StartsWith(strEtiqueta & "  "))
        Return Mid(strLinea, 61, 15).Trim()
    End Function

    ''' <summary>Clicks the button, with the client of Datos.Llenar, and returns the document made.</summary>
    Private Function Estado(ByVal frmPrincipal As frmMain, ByVal btn As Button) As String
        ' info.txt is rewritten and Documento1.txt deleted before filling, so the document read is
        ' this click's output.
        File.WriteAllText("c:/ObviZo/EFP/info.txt", strInfo)
        File.Delete("Documento1.txt")
        Llenar(frmPrincipal)
        btn.PerformClick()
        Return File.ReadAllText("Documento1.txt")
    End Function

    <Fact>
    Public Sub CrearHaceElEstadoEnEspañolConCadaCifraYSusTotales()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim strDocumento As String = Estado(frmPrincipal, frmPrincipal.cmdCrear)
                 Assert.StartsWith("Informe de Compilación del Contador", strDocumento)
                 Assert.Contains("Estimada Sra. Ana Rivera:", strDocumento)
                 Assert.Contains("estado de situación financiera de la Sra. Ana Rivera al 29 de febrero de 1876", strDocumento)
                 Assert.Contains("Pérez & Asociados" & vbCrLf & "Licencia Núm. CPA-1234" & vbCrLf & Fecha(Now, "de"), strDocumento)
                 Dim strEtiquetas() As String = {"Efectivo", "Cuentas por Cobrar", "Vehículos de Motor", "Otros Activos", "Residencia", "Propiedad Inmueble Casa de playa", "Interés en Colmado Rivera", "Total de activos",
                                                 "Gastos Acumulados por Pagar", "Tarjetas de Crédito", "Otras Deudas", "Préstamo Personal", "Contribuciones estimadas sobre ingresos", "Total de pasivos", "Capital neto", "Total de pasivos y capital neto"}
                 ' Total assets are 5000 + 1200 + 15000 + 800 + 150000 + 90000 + 8200 = 270,200.
                 ' Liabilities are 300 + 2500 + 400 + 9000 + 8500 = 20,700, leaving a net worth of
                 ' 249,500.
                 Assert.Equal({"$5,000", "$1,200", "$15,000", "$800", "$150,000", "$90,000", "$8,200", "$270,200", "$300", "$2,500", "$400", "$9,000", "$8,500", "$20,700", "$249,500", "$270,200"}, strEtiquetas.Select(Function(s) Valor(strDocumento, s)))
                 Assert.Contains("2025: ventas netas $50,000, costo de ventas $20,000, gastos $1,700, ingreso neto $28,300", strDocumento)
                 Assert.Contains("2023: ventas netas $30,000, costo de ventas $10,000, gastos $800, ingreso neto $19,200", strDocumento)
                 Assert.Contains("Cónyuge (Luis) - Trabajo: $3,000, Banco Popular, Cajero", strDocumento)
                 Assert.Contains("Préstamo Personal - pago mensual $250, vence en 2030, balance $9,000, interés 8%", strDocumento)
             End Sub)
    End Sub

    <Fact>
    Public Sub CreateHaceElEstadoEnInglesConElInformeDeRevision()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal("Revisión")
                 Dim strDocumento As String = Estado(frmPrincipal, frmPrincipal.cmdCreate)
                 Assert.StartsWith("Independent Accountant's Review Report", strDocumento)
                 Assert.Contains("Dear Mrs. Ana Rivera:", strDocumento)
                 Assert.Contains("statement of financial condition of Mrs. Ana Rivera as of February 29, 1876", strDocumento)
                 Dim strEtiquetas() As String = {"Cash", "Accounts receivable", "Motor vehicles", "Other assets", "Residence", "Real estate Casa de playa", "Interest in Colmado Rivera", "Total assets",
                                                 "Accrued expenses payable", "Credit cards", "Other debts", "Personal loan", "Estimated income taxes", "Total liabilities", "Net worth", "Total liabilities and net worth"}
                 Assert.Equal({"$5,000", "$1,200", "$15,000", "$800", "$150,000", "$90,000", "$8,200", "$270,200", "$300", "$2,500", "$400", "$9,000", "$8,500", "$20,700", "$249,500", "$270,200"}, strEtiquetas.Select(Function(s) Valor(strDocumento, s)))
                 Assert.Contains("2024: net sales $40,000, cost of sales $15,000, expenses $900, net income $24,100", strDocumento)
                 Assert.Contains("Spouse (Luis) - Employment: $3,000, Banco Popular, Cajero", strDocumento)
                 ' Checking that a Spanish label is absent shows the English button does not mix
                 ' in the Spanish text.
                 Assert.DoesNotContain("Efectivo", strDocumento)
             End Sub)
    End Sub

    <Fact>
    Public Sub SinLosDatosDelClienteNoSeHaceElEstado()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 File.Delete("Documento1.txt")
                 Responder("OK")
                 frmPrincipal.cmdCrear.PerformClick()
                 ' With nothing filled in, the salutation is the first field checked and the only
                 ' message shown.
                 Assert.Equal({"Información Personal|Debe escoger el saludo correspondiente."}, lstMensajes)
                 Assert.False(File.Exists("Documento1.txt"))
             End Sub)
    End Sub

    <Fact>
    Public Sub LetrasEscritasEnUnaCantidadDetienenElEstado()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmP As frmInfoPersonal = Hijo(Of frmInfoPersonal)(frmPrincipal)
                 frmP.saludo_sel.Text = "Sra." : frmP.nombre_txt.Text = "Ana" : frmP.apellido.Text = "Rivera" : frmP.pueblo.Text = "Ponce"
                 ' Joyas, which Demo refuses, is checked first, by frmInfoPersonal.ActivosDemo.
                 Escribir(frmP.dgActivos, 6, "xyz")
                 Escribir(frmP.dgActivos, 2, "abc")
                 File.Delete("Documento1.txt")
                 Responder("OK")
                 frmPrincipal.cmdCrear.PerformClick()
                 ' Only the Cuentas por Cobrar row is reported, with the "Activos" screen in the
                 ' title, and nothing is written.
                 Assert.Equal({"Información Personal - Activos|Debe escribir un número entero en la cantidad del activo 'Cuentas por Cobrar'."}, lstMensajes)
                 Assert.False(File.Exists("Documento1.txt"))
             End Sub)
    End Sub

    <Fact>
    Public Sub UnNegocioSinLasVentasDelAñoCorrienteDetieneElEstado()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Dim frmN As frmNegocios = Hijo(Of frmNegocios)(frmPrincipal)
                 ' A business with only last year's sales is accepted by cmdAdd. The statement
                 ' then refuses it, naming the business and the missing year.
                 frmN.txtNombre.Text = "Taller" : frmN.txtDescripcion.Text = "Mecánica" : frmN.cbPueblo.Text = "Ponce"
                 frmN.txtVentasNetasAnt.Text = "40000"
                 frmN.cmdAdd.PerformClick()
                 File.Delete("Documento1.txt")
                 Responder("OK")
                 frmPrincipal.cmdCrear.PerformClick()
                 Assert.Equal({"|Falta entar la información del negocio 'Taller' del año 2025, para poder generar el informe."}, lstMensajes)
                 Assert.False(File.Exists("Documento1.txt"))
             End Sub)
    End Sub

    ''' <summary>Today's date as the Spanish documents write it.</summary>
    Public Shared Function Fecha(ByVal dtFecha As Date, ByVal strDe As String) As String
        ' Month − 1 indexes the zero-based month names. The result has the form "day de month de
        ' year", with no leading zero on the day.
        Return dtFecha.Day & " " & strDe & " " & {"enero", "febrero", "marzo", "abril", "mayo", "junio", "julio", "agosto", "septiembre", "octubre", "noviembre", "diciembre"}(dtFecha.Month - 1) & " " & strDe & " " & dtFecha.Year
    End Function

End Class
