Imports Microsoft.Office.Interop
' Not yet done: the engagement letter, the Factura and the business income and expense detail
' (issue "Engagement letter, Factura and Detalle de Ingresos y Gastos del Negocio") do nothing yet.
Partial Public Class frmMain

    ''' <summary>
    ''' Picks the Spanish or the English text of a document.
    ''' </summary>
    Private Function Idioma(ByVal strIdioma As String, ByVal strEspañol As String, ByVal strIngles As String) As String
        If strIdioma = "Spanish" Then
            Return strEspañol
        End If
        Return strIngles
    End Function

    ''' <summary>
    ''' An amount as the documents show it: whole, with thousands separators and a $ sign.
    ''' </summary>
    Private Function Cantidad(ByVal dblValor As Double) As String
        Return Format(dblValor, "$#,##0")
    End Function

    ''' <summary>
    ''' The accountant's data as frmCompanyInfo writes it to info.txt: name, two address lines,
    ''' city, country, zip, telephone, fax and licence. A missing file leaves them empty.
    ''' </summary>
    Private Function InfoCompañia() As String()
        Dim strInfo(8) As String
        Try
            Using sr As New IO.StreamReader("c:\ObviZo\EFP\info.txt")
                For intX As Integer = 0 To 8
                    strInfo(intX) = Trim(sr.ReadLine)
                Next
                sr.Close()
            End Using
        Catch ex As Exception

        End Try
        Return strInfo
    End Function

    ''' <summary>
    ''' The English name of a type or line that the program stores in Spanish.
    ''' </summary>
    Private Function Nombre(ByVal strTexto As String, ByVal strIdioma As String) As String
        If strIdioma = "Spanish" Then
            Return strTexto
        End If
        Select Case strTexto
            Case "Efectivo" : Return "Cash"
            Case "Certificados de Depósito" : Return "Certificates of deposit"
            Case "Cuentas por Cobrar" : Return "Accounts receivable"
            Case "Pólizas de Seguro (Cash Values)" : Return "Cash value of life insurance"
            Case "Muebles y Enseres" : Return "Furniture and household goods"
            Case "Vehículos de Motor" : Return "Motor vehicles"
            Case "Joyas" : Return "Jewelry"
            Case "Opciones de Acciones" : Return "Stock options"
            Case "Otros Activos" : Return "Other assets"
            Case "Gastos Acumulados por Pagar" : Return "Accrued expenses payable"
            Case "Contribuciones por Pagar" : Return "Taxes payable"
            Case "Tarjetas de Crédito" : Return "Credit cards"
            Case "Pensión Alimentaria" : Return "Child support"
            Case "Líneas de Crédito" : Return "Lines of credit"
            Case "Otras Deudas" : Return "Other debts"
            Case "Residencia" : Return "Residence"
            Case "Plan de Retiro" : Return "Retirement plan"
            Case "Propiedad Inmueble" : Return "Real estate"
            Case "Acciones" : Return "Stocks"
            Case "Bonos" : Return "Bonds"
            Case "Otro Instrumento Negociable" : Return "Other marketable security"
            Case "Negocio Propio" : Return "Sole proprietorship"
            Case "Corporación" : Return "Corporation"
            Case "Préstamo Personal" : Return "Personal loan"
            Case "Préstamo de Auto" : Return "Auto loan"
            Case "Préstamo Hipotecario" : Return "Mortgage loan"
            Case "Principal" : Return "Client"
            Case "Cónyuge" : Return "Spouse"
            Case "Trabajo" : Return "Employment"
            Case "Renta" : Return "Rent"
            Case "Dividendos" : Return "Dividends"
            Case "Intereses" : Return "Interest"
        End Select
        Return strTexto
    End Function

    ''' <summary>
    ''' Makes the statement of financial condition in Word: the accountant's report, the statement,
    ''' a Book a line, and its notes, a Nota each. Nothing is made when Validacion fails.
    ''' </summary>
    Private Sub CreacionEstado(ByVal strIdioma As String)
        Dim blnValid As Boolean = True
        Validacion(blnValid, 1)
        If Not blnValid Then
            Exit Sub
        End If

        Dim strInfo() As String = InfoCompañia()
        Dim genero01 As String = ""
        Dim genero02 As String = ""
        Dim genero03 As String = ""
        Dim strSaludo As String
        If strIdioma = "Spanish" Then
            Spanish(genero01, genero02, genero03)
            strSaludo = Trim(frm.saludo_sel.Text)
        Else
            English(genero01)
            strSaludo = genero01
        End If
        Dim strCliente As String = strSaludo & " " & Trim(frm.nombre_txt.Text) & " " & Trim(frm.apellido.Text)
        Dim strClienteDe As String = Idioma(strIdioma, "de" & genero01 & " ", "of ") & strCliente
        Dim strFecha As String = Fecha(1, strIdioma)
        Dim intX As Integer
        Dim dblValor As Double

        ' The notes, numbered in the order they are added; each only when it has data.
        Dim lstNotas As New List(Of Nota)
        Dim AgregarNota = Function(strTituloNota As String, strInfoNota As String) As String
                              Dim objNota As New Nota With {.Num = CStr(lstNotas.Count + 1), .Title = strTituloNota, .Info = strInfoNota}
                              lstNotas.Add(objNota)
                              Return objNota.Num
                          End Function
        AgregarNota(Idioma(strIdioma, "Bases de presentación", "Basis of presentation"),
                    Idioma(strIdioma, "El estado de situación financiera presenta los activos a sus valores corrientes estimados y los pasivos a las cantidades adeudadas, a la fecha de " & strFecha & ".",
                           "The statement of financial condition presents assets at their estimated current values and liabilities at the amounts owed, as of " & strFecha & "."))

        Dim strNotaCapital As String = ""
        Dim dblImpuestos As Double = 0
        If frm2.lvActivosCapital.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Los activos de capital se presentan a su valor en el mercado estimado:", "Capital assets are presented at their estimated fair market value:")
            For Each lvi As ListViewItem In frm2.lvActivosCapital.Items
                strTexto &= vbCrLf & Trim(Nombre(lvi.Text, strIdioma) & " " & Trim(lvi.SubItems(4).Text)) & " - " & Idioma(strIdioma, "base ", "basis ") & Cantidad(Val(lvi.SubItems(1).Text)) &
                    Idioma(strIdioma, ", valor en el mercado ", ", fair market value ") & Cantidad(Val(lvi.SubItems(2).Text)) & Idioma(strIdioma, ", tasa ", ", rate ") & Val(lvi.SubItems(3).Text) & "%"
                dblImpuestos += (Val(lvi.SubItems(2).Text) - Val(lvi.SubItems(1).Text)) * Val(lvi.SubItems(3).Text) / 100
            Next
            strNotaCapital = AgregarNota(Idioma(strIdioma, "Activos de capital", "Capital assets"), strTexto)
        End If

        If Val(frm.dgActivos.Item(1, 7).Value) <> 0 Then
            AgregarNota(Idioma(strIdioma, "Opciones de acciones", "Stock options"),
                        Idioma(strIdioma, "Opciones para adquirir " & frm.nupCantidad.Value & " acciones de " & Trim(frm.txtNombreOA.Text) & " a " & Format(frm.nupPrecio.Value, "$#,##0.00") & " por acción, que vencen el " & Fecha(3, strIdioma) & ".",
                               "Options to acquire " & frm.nupCantidad.Value & " shares of " & Trim(frm.txtNombreOA.Text) & " at " & Format(frm.nupPrecio.Value, "$#,##0.00") & " per share, expiring " & Fecha(3, strIdioma) & "."))
        End If

        Dim strNotaNegocios As String = ""
        If frm4.lvNegocios.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Intereses en negocios, presentados a sus activos menos sus pasivos:", "Business interests, presented at their assets less their liabilities:")
            For intX = 0 To frm4.lvNegocios.Items.Count - 1
                With frm4.lvNegocios.Items(intX)
                    strTexto &= vbCrLf & Nombre(.Text, strIdioma) & ": " & .SubItems(1).Text & ", " & .SubItems(2).Text & ", " & .SubItems(3).Text
                End With
                For Each objAño In {New With {.Tab = frm4.TabCorriente, .Lista = frm4.lvNegocios}, New With {.Tab = frm4.TabAnt, .Lista = frm4.lvNegocioAnt}, New With {.Tab = frm4.TabAntAnt, .Lista = frm4.lvNegocioAntAnt}}
                    With objAño.Lista.Items(intX)
                        strTexto &= vbCrLf & "  " & objAño.Tab.Text & ": " & Idioma(strIdioma, "ventas netas ", "net sales ") & Cantidad(Val(.SubItems(6).Text)) &
                            Idioma(strIdioma, ", costo de ventas ", ", cost of sales ") & Cantidad(Val(.SubItems(8).Text)) &
                            Idioma(strIdioma, ", gastos ", ", expenses ") & Cantidad(Val(.SubItems(7).Text)) &
                            Idioma(strIdioma, ", ingreso neto ", ", net income ") & Cantidad(Val(.SubItems(6).Text) - Val(.SubItems(8).Text) - Val(.SubItems(7).Text))
                    End With
                Next
            Next
            strNotaNegocios = AgregarNota(Idioma(strIdioma, "Negocios", "Businesses"), strTexto)
        End If

        Dim strNotaDeudas As String = ""
        If frm3.lvDeudas.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Deudas a largo plazo:", "Long-term debts:")
            For Each lvi As ListViewItem In frm3.lvDeudas.Items
                strTexto &= vbCrLf & Nombre(lvi.Text, strIdioma) & Idioma(strIdioma, " - pago mensual ", " - monthly payment ") & Cantidad(Val(lvi.SubItems(1).Text)) &
                    Idioma(strIdioma, ", vence en ", ", matures in ") & lvi.SubItems(2).Text & Idioma(strIdioma, ", balance ", ", balance ") & Cantidad(Val(lvi.SubItems(3).Text)) &
                    Idioma(strIdioma, ", interés ", ", interest ") & Val(lvi.SubItems(4).Text) & "%"
            Next
            strNotaDeudas = AgregarNota(Idioma(strIdioma, "Deudas a largo plazo", "Long-term debts"), strTexto)
        End If

        If frm5.lvIngresos.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Ingresos mensuales:", "Monthly incomes:")
            For Each lvi As ListViewItem In frm5.lvIngresos.Items
                strTexto &= vbCrLf & Nombre(lvi.Text, strIdioma) & If(Trim(lvi.SubItems(5).Text) <> "", " (" & Trim(lvi.SubItems(5).Text) & ")", "") & " - " &
                    Nombre(lvi.SubItems(1).Text, strIdioma) & ": " & Cantidad(Val(lvi.SubItems(2).Text)) &
                    If(Trim(lvi.SubItems(3).Text) <> "", ", " & Trim(lvi.SubItems(3).Text) & ", " & Trim(lvi.SubItems(4).Text), "")
            Next
            AgregarNota(Idioma(strIdioma, "Ingresos", "Incomes"), strTexto)
        End If

        Dim strNotaImpuestos As String = ""
        If dblImpuestos <> 0 Then
            strNotaImpuestos = AgregarNota(Idioma(strIdioma, "Contribuciones estimadas sobre ingresos", "Estimated income taxes"),
                                           Idioma(strIdioma, "Las contribuciones estimadas sobre ingresos se calcularon sobre la diferencia entre los valores corrientes estimados de los activos de capital y sus bases contributivas, a la tasa de cada activo: " & Cantidad(dblImpuestos) & ".",
                                                  "Estimated income taxes were figured on the differences between the estimated current values of the capital assets and their tax bases, at each asset's rate: " & Cantidad(dblImpuestos) & "."))
        End If

        ' The statement, a Book a line.
        Dim lstActivos As New List(Of Book)
        Dim lstPasivos As New List(Of Book)
        Dim dblActivos As Double = 0
        Dim dblPasivos As Double = 0
        For intX = 0 To 8
            dblValor = Val(frm.dgActivos.Item(1, intX).Value)
            If dblValor <> 0 Then
                lstActivos.Add(New Book With {.Label = Nombre(CStr(frm.dgActivos.Item(0, intX).Value), strIdioma), .Valor = Cantidad(dblValor), .Nota = ""})
                dblActivos += dblValor
            End If
        Next
        For Each lvi As ListViewItem In frm2.lvActivosCapital.Items
            dblValor = Val(lvi.SubItems(2).Text)
            lstActivos.Add(New Book With {.Label = Trim(Nombre(lvi.Text, strIdioma) & " " & Trim(lvi.SubItems(4).Text)), .Valor = Cantidad(dblValor), .Nota = strNotaCapital})
            dblActivos += dblValor
        Next
        For Each lvi As ListViewItem In frm4.lvNegocios.Items
            dblValor = -Val(lvi.SubItems(4).Text) - Val(lvi.SubItems(5).Text)
            For intX = 9 To 22
                dblValor += Val(lvi.SubItems(intX).Text)
            Next
            lstActivos.Add(New Book With {.Label = Idioma(strIdioma, "Interés en ", "Interest in ") & lvi.SubItems(1).Text, .Valor = Cantidad(dblValor), .Nota = strNotaNegocios})
            dblActivos += dblValor
        Next
        For intX = 0 To 5
            dblValor = Val(frm.dgPasivos.Item(1, intX).Value)
            If dblValor <> 0 Then
                lstPasivos.Add(New Book With {.Label = Nombre(CStr(frm.dgPasivos.Item(0, intX).Value), strIdioma), .Valor = Cantidad(dblValor), .Nota = ""})
                dblPasivos += dblValor
            End If
        Next
        For Each lvi As ListViewItem In frm3.lvDeudas.Items
            dblValor = Val(lvi.SubItems(3).Text)
            lstPasivos.Add(New Book With {.Label = Nombre(lvi.Text, strIdioma), .Valor = Cantidad(dblValor), .Nota = strNotaDeudas})
            dblPasivos += dblValor
        Next
        If dblImpuestos <> 0 Then
            lstPasivos.Add(New Book With {.Label = Idioma(strIdioma, "Contribuciones estimadas sobre ingresos", "Estimated income taxes"), .Valor = Cantidad(dblImpuestos), .Nota = strNotaImpuestos})
            dblPasivos += dblImpuestos
        End If

        Dim strTitulo As String
        Dim strInforme As String
        Select Case strTipoEstado
            Case "C"
                strTitulo = Idioma(strIdioma, "Informe de Compilación del Contador", "Accountant's Compilation Report")
                strInforme = Idioma(strIdioma, "La gerencia es responsable del estado de situación financiera " & strClienteDe & " al " & strFecha & " y de sus notas. Hemos realizado un trabajo de compilación conforme a las normas para servicios de contabilidad y revisión. No auditamos ni revisamos el estado financiero, ni se nos requirió verificar la exactitud o integridad de la información provista. Por lo tanto, no expresamos opinión, conclusión ni ninguna otra forma de seguridad sobre este estado financiero.",
                                       "Management is responsible for the accompanying statement of financial condition " & strClienteDe & " as of " & strFecha & " and the related notes. We have performed a compilation engagement in accordance with the Statements on Standards for Accounting and Review Services. We did not audit or review the financial statement, nor were we required to verify the accuracy or completeness of the information provided. Accordingly, we do not express an opinion, a conclusion, nor provide any form of assurance on this financial statement.")
            Case "R"
                strTitulo = Idioma(strIdioma, "Informe de Revisión del Contador Independiente", "Independent Accountant's Review Report")
                strInforme = Idioma(strIdioma, "Hemos revisado el estado de situación financiera " & strClienteDe & " al " & strFecha & " y sus notas. Una revisión consiste principalmente en procedimientos analíticos y en indagaciones, y su alcance es mucho menor que el de una auditoría, por lo que no expresamos una opinión sobre el estado financiero en su conjunto. Basados en nuestra revisión, no tenemos conocimiento de ninguna modificación importante que deba hacerse al estado financiero para que esté de acuerdo con los principios de contabilidad generalmente aceptados.",
                                       "We have reviewed the accompanying statement of financial condition " & strClienteDe & " as of " & strFecha & " and the related notes. A review consists principally of analytical procedures and inquiries and is substantially less in scope than an audit; accordingly, we do not express an opinion on the financial statement as a whole. Based on our review, we are not aware of any material modifications that should be made to the financial statement for it to be in accordance with accounting principles generally accepted in the United States of America.")
            Case Else
                strTitulo = Idioma(strIdioma, "Informe del Contador", "Accountant's Report")
                strInforme = Idioma(strIdioma, "El estado de situación financiera " & strClienteDe & " al " & strFecha & " y sus notas se prepararon con la información provista por " & strCliente & ". No los hemos auditado ni revisado y, por lo tanto, no expresamos opinión ni ninguna otra forma de seguridad sobre ellos.",
                                       "The accompanying statement of financial condition " & strClienteDe & " as of " & strFecha & " and the related notes were prepared from information provided by " & strCliente & ". We have not audited or reviewed them and, accordingly, do not express an opinion or any other form of assurance on them.")
        End Select

        Dim strDocumento As String = strTitulo & vbCrLf & vbCrLf & strCliente & vbCrLf & Trim(frm.pueblo.Text) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "Estimad" & genero03 & " " & strCliente & ":", "Dear " & strCliente & ":") & vbCrLf & vbCrLf & strInforme & vbCrLf & vbCrLf &
            strInfo(0) & vbCrLf & Idioma(strIdioma, "Licencia Núm. ", "License No. ") & strInfo(8) & vbCrLf & Fecha(2, strIdioma) & vbCrLf & vbCrLf & vbCrLf &
            strCliente & vbCrLf & Idioma(strIdioma, "Estado de Situación Financiera", "Statement of Financial Condition") & vbCrLf & strFecha & vbCrLf & vbCrLf &
            Idioma(strIdioma, "ACTIVOS", "ASSETS") & vbCrLf
        Dim Linea = Function(objLinea As Book) objLinea.Label.PadRight(60) & objLinea.Valor.PadLeft(15) & If(objLinea.Nota <> "", "  " & Idioma(strIdioma, "(Nota ", "(Note ") & objLinea.Nota & ")", "") & vbCrLf
        For Each objLinea As Book In lstActivos
            strDocumento &= Linea(objLinea)
        Next
        strDocumento &= Linea(New Book With {.Label = Idioma(strIdioma, "Total de activos", "Total assets"), .Valor = Cantidad(dblActivos), .Nota = ""}) & vbCrLf &
            Idioma(strIdioma, "PASIVOS Y CAPITAL NETO", "LIABILITIES AND NET WORTH") & vbCrLf
        For Each objLinea As Book In lstPasivos
            strDocumento &= Linea(objLinea)
        Next
        strDocumento &= Linea(New Book With {.Label = Idioma(strIdioma, "Total de pasivos", "Total liabilities"), .Valor = Cantidad(dblPasivos), .Nota = ""}) &
            Linea(New Book With {.Label = Idioma(strIdioma, "Capital neto", "Net worth"), .Valor = Cantidad(dblActivos - dblPasivos), .Nota = ""}) &
            Linea(New Book With {.Label = Idioma(strIdioma, "Total de pasivos y capital neto", "Total liabilities and net worth"), .Valor = Cantidad(dblActivos), .Nota = ""}) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "NOTAS AL ESTADO DE SITUACIÓN FINANCIERA", "NOTES TO THE STATEMENT OF FINANCIAL CONDITION") & vbCrLf
        For Each objNota As Nota In lstNotas
            strDocumento &= vbCrLf & objNota.Num & ". " & objNota.Title & vbCrLf & objNota.Info & vbCrLf
        Next

        Dim objWord As New Word.Application
        Dim objDocumento As Word.Document = objWord.Documents.Add()
        objDocumento.Content.InsertAfter(strDocumento)
        objWord.Visible = True
    End Sub

    Private Sub EngagementLetterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Factura(ByVal strIdioma As String)
    End Sub

    Private Sub IGN(ByVal strIdioma As String)
    End Sub

End Class
