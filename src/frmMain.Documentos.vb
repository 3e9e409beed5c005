Imports Microsoft.Office.Interop
' The documents that frmMain makes in Word: the statement of financial condition, the engagement
' letter, the Factura and the business income and expense detail.
Partial Public Class frmMain

    ''' <summary>
    ''' Picks the Spanish or the English text of a document.
    ''' </summary>
    Private Function Idioma(ByVal strIdioma As String, ByVal strEspañol As String, ByVal strIngles As String) As String
        ' The comparison is exact, so any other value, including an empty string or a different
        ' spelling, selects the English text.
        If strIdioma = "Spanish" Then
            Return strEspañol
        End If
        Return strIngles
    End Function

    ''' <summary>
    ''' An amount as the documents show it: whole, with thousands separators and a $ sign.
    ''' </summary>
    Private Function Cantidad(ByVal dblValor As Double) As String
        ' The pattern rounds to whole units and groups thousands. For example, 1234.56 becomes
        ' "$1,235", 0.4 becomes "$0", and -500 keeps its minus sign in front of the dollar sign.
        Return Format(dblValor, "$#,##0")
    End Function

    ''' <summary>
    ''' The accountant's data as frmCompanyInfo writes it to info.txt: name, two address lines,
    ''' city, country, zip, telephone, fax and licence. A missing file leaves them empty.
    ''' </summary>
    Private Function InfoCompañia() As String()
        ' Nine slots, indexes 0 to 8. The callers read index 0 for the name and index 8 for the
        ' licence, and the invoice also reads indexes 1 to 6.
        Dim strInfo(8) As String
        Try
            ' The path is fixed. If the file has fewer than nine lines, ReadLine gives Nothing and
            ' Trim turns that into an empty string, so short files still fill every slot.
            Using sr As New IO.StreamReader("c:\ObviZo\EFP\info.txt")
                For intX As Integer = 0 To 8
                    strInfo(intX) = Trim(sr.ReadLine)
                Next
                sr.Close()
            End Using
        Catch ex As Exception

        End Try
        ' If reading fails partway, the lines already read are kept and the later slots stay
        ' Nothing. The & operator treats Nothing as empty text, so callers that join these values
        ' still work.
        Return strInfo
    End Function

    ''' <summary>
    ''' The English name of a type or line that the program stores in Spanish.
    ''' </summary>
    Private Function Nombre(ByVal strTexto As String, ByVal strIdioma As String) As String
        ' Spanish text passes through untouched. Every other language value goes through the table
        ' below.
        If strIdioma = "Spanish" Then
            Return strTexto
        End If
        ' Matching is by exact text, accents and case included. For example, "Efectivo" gives
        ' "Cash" and "Préstamo de Auto" gives "Auto loan".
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
        ' Any text not in the table, such as a name the user typed, comes back unchanged in
        ' English as well.
        Return strTexto
    End Function

    ''' <summary>
    ''' Makes the statement of financial condition in Word: the accountant's report, the statement,
    ''' a Book a line, and its notes, a Nota each. Nothing is made when Validacion fails.
    ''' </summary>
    Private Sub CreacionEstado(ByVal strIdioma As String)
        ' blnValid starts True and is read right after Validacion. The statement is built only if
        ' it is still True.
        Dim blnValid As Boolean = True
        Validacion(blnValid, 1)
        If Not blnValid Then
            Exit Sub
        End If

        ' The accountant's data is read once. Index 0 and index 8 go into the signature block
        ' under the report.
        Dim strInfo() As String = InfoCompañia()
        Dim strArticuloDe As String = ""
        Dim strArticulo As String = ""
        Dim strTerminacion As String = ""
        Dim strSaludo As String = ""
        ' For English the article and ending strings stay empty, so the Spanish-only pieces they
        ' feed add nothing.
        If strIdioma = "Spanish" Then
            Spanish(strArticuloDe, strArticulo, strTerminacion)
            strSaludo = Trim(frmInfo.saludo_sel.Text)
        Else
            English(strSaludo)
        End If
        ' The client is shown as salutation, first name and surname joined by single spaces. An
        ' empty field leaves a double space.
        Dim strCliente As String = strSaludo & " " & Trim(frmInfo.nombre_txt.Text) & " " & Trim(frmInfo.apellido.Text)
        ' In Spanish, "de" is joined to strArticuloDe with no space between them and a space
        ' after. In English the prefix is "of ".
        Dim strClienteDe As String = Idioma(strIdioma, "de" & strArticuloDe & " ", "of ") & strCliente
        ' Fecha(1, ...) is the as-of date. It is reused in the basis note, the report text and the
        ' statement heading.
        Dim strFecha As String = Fecha(1, strIdioma)
        Dim intX As Integer
        Dim dblValor As Double

        ' The notes, numbered in the order they are added; each only when it has data.
        Dim lstNotas As New List(Of Nota)
        ' The lambda closes over lstNotas, so numbers follow the order of the calls. The number is
        ' the count plus one, taken before the note is added, and it is returned as text so that
        ' statement lines can cite it. For example, with no capital assets but with options, the
        ' options note becomes 2.
        Dim AgregarNota = Function(strTituloNota As String, strInfoNota As String) As String
                              Dim objNota As New Nota With {.Num = CStr(lstNotas.Count + 1), .Title = strTituloNota, .Info = strInfoNota}
                              lstNotas.Add(objNota)
                              Return objNota.Num
                          End Function
        ' This note is added first and without a condition, so it is always note 1.
        AgregarNota(Idioma(strIdioma, "Bases de presentación", "Basis of presentation"),
                    Idioma(strIdioma, "El estado de situación financiera presenta los activos a sus valores corrientes estimados y los pasivos a las cantidades adeudadas, a la fecha de " & strFecha & ".",
                           "The statement of financial condition presents assets at their estimated current values and liabilities at the amounts owed, as of " & strFecha & "."))

        Dim strNotaCapital As String = ""
        Dim dblImpuestos As Double = 0
        If frmCapital.lvActivosCapital.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Los activos de capital se presentan a su valor en el mercado estimado:", "Capital assets are presented at their estimated fair market value:")
            For Each lvi As ListViewItem In frmCapital.lvActivosCapital.Items
                ' Each line shows the translated first column with column 4 appended, then the
                ' base from column 1, the market value from column 2 and the rate from column 3 as
                ' a plain number followed by %.
                strTexto &= vbCrLf & Trim(Nombre(lvi.Text, strIdioma) & " " & Trim(lvi.SubItems(4).Text)) & " - " & Idioma(strIdioma, "base ", "basis ") & Cantidad(Val(lvi.SubItems(1).Text)) &
                    Idioma(strIdioma, ", valor en el mercado ", ", fair market value ") & Cantidad(Val(lvi.SubItems(2).Text)) & Idioma(strIdioma, ", tasa ", ", rate ") & Val(lvi.SubItems(3).Text) & "%"
                ' The tax is (value − base) × rate / 100. For example, a base of 10,000, a value
                ' of 25,000 and a rate of 20 add 3,000. A value below its base adds a negative
                ' amount that offsets the others.
                dblImpuestos += (Val(lvi.SubItems(2).Text) - Val(lvi.SubItems(1).Text)) * Val(lvi.SubItems(3).Text) / 100
            Next
            ' The returned number is kept so that every capital asset line on the statement cites
            ' this note. It stays "" when there are no capital assets, and then no reference is
            ' printed.
            strNotaCapital = AgregarNota(Idioma(strIdioma, "Activos de capital", "Capital assets"), strTexto)
        End If

        ' Only a nonzero value in column 1, row 7 of dgActivos adds this note. The price keeps its
        ' cents, unlike the amounts formatted by Cantidad.
        If Val(frmInfo.dgActivos.Item(1, 7).Value) <> 0 Then
            AgregarNota(Idioma(strIdioma, "Opciones de acciones", "Stock options"),
                        Idioma(strIdioma, "Opciones para adquirir " & frmInfo.nupCantidad.Value & " acciones de " & Trim(frmInfo.txtNombreOA.Text) & " a " & Format(frmInfo.nupPrecio.Value, "$#,##0.00") & " por acción, que vencen el " & Fecha(3, strIdioma) & ".",
                               "Options to acquire " & frmInfo.nupCantidad.Value & " shares of " & Trim(frmInfo.txtNombreOA.Text) & " at " & Format(frmInfo.nupPrecio.Value, "$#,##0.00") & " per share, expiring " & Fecha(3, strIdioma) & "."))
        End If

        ' strNotaNegocios stays "" unless the note below is added.
        Dim strNotaNegocios As String = ""
        If frmNegocio.lvNegocios.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Intereses en negocios, presentados a sus activos menos sus pasivos:", "Business interests, presented at their assets less their liabilities:")
            ' One index serves all three lists. lvNegocioAnt and lvNegocioAntAnt must hold a row
            ' at every index of lvNegocios, or Items(intX) throws.
            For intX = 0 To frmNegocio.lvNegocios.Items.Count - 1
                With frmNegocio.lvNegocios.Items(intX)
                    ' The first column goes through Nombre. Columns 1 to 3 are copied as stored.
                    strTexto &= vbCrLf & Nombre(.Text, strIdioma) & ": " & .SubItems(1).Text & ", " & .SubItems(2).Text & ", " & .SubItems(3).Text
                End With
                ' Each anonymous pair ties a tab caption to its list, so the year lines come out
                ' in the order TabCorriente, TabAnt, TabAntAnt, each labelled with its tab's text.
                For Each objAño In {New With {.Tab = frmNegocio.TabCorriente, .Lista = frmNegocio.lvNegocios}, New With {.Tab = frmNegocio.TabAnt, .Lista = frmNegocio.lvNegocioAnt}, New With {.Tab = frmNegocio.TabAntAnt, .Lista = frmNegocio.lvNegocioAntAnt}}
                    With objAño.Lista.Items(intX)
                        ' Net income is column 6 − column 8 − column 7. For example, sales of
                        ' 100,000, a cost of 40,000 and expenses of 25,000 give 35,000.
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
        If frmDeudas.lvDeudas.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Deudas a largo plazo:", "Long-term debts:")
            For Each lvi As ListViewItem In frmDeudas.lvDeudas.Items
                ' Columns 1 and 3 are formatted as amounts. Column 2 is printed as stored, and
                ' column 4 is shown as a number followed by %.
                strTexto &= vbCrLf & Nombre(lvi.Text, strIdioma) & Idioma(strIdioma, " - pago mensual ", " - monthly payment ") & Cantidad(Val(lvi.SubItems(1).Text)) &
                    Idioma(strIdioma, ", vence en ", ", matures in ") & lvi.SubItems(2).Text & Idioma(strIdioma, ", balance ", ", balance ") & Cantidad(Val(lvi.SubItems(3).Text)) &
                    Idioma(strIdioma, ", interés ", ", interest ") & Val(lvi.SubItems(4).Text) & "%"
            Next
            strNotaDeudas = AgregarNota(Idioma(strIdioma, "Deudas a largo plazo", "Long-term debts"), strTexto)
        End If

        If frmIngreso.lvIngresos.Items.Count > 0 Then
            Dim strTexto As String = Idioma(strIdioma, "Ingresos mensuales:", "Monthly incomes:")
            For Each lvi As ListViewItem In frmIngreso.lvIngresos.Items
                ' Column 5 appears in parentheses only when it is not blank. Columns 3 and 4 are
                ' added together only when column 3 is not blank, and then column 4 is shown even
                ' if it is empty.
                strTexto &= vbCrLf & Nombre(lvi.Text, strIdioma) & If(Trim(lvi.SubItems(5).Text) <> "", " (" & Trim(lvi.SubItems(5).Text) & ")", "") & " - " &
                    Nombre(lvi.SubItems(1).Text, strIdioma) & ": " & Cantidad(Val(lvi.SubItems(2).Text)) &
                    If(Trim(lvi.SubItems(3).Text) <> "", ", " & Trim(lvi.SubItems(3).Text) & ", " & Trim(lvi.SubItems(4).Text), "")
            Next
            ' This note's number is not kept, so no statement line cites it.
            AgregarNota(Idioma(strIdioma, "Ingresos", "Incomes"), strTexto)
        End If

        Dim strNotaImpuestos As String = ""
        ' The tax note is added only when the accumulated total is not exactly zero. Its number is
        ' kept for the tax liability line below.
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
        ' Rows 0 to 8 of dgActivos give the label in column 0 and the amount in column 1. Rows
        ' whose amount is zero are left off the statement.
        For intX = 0 To 8
            dblValor = Val(frmInfo.dgActivos.Item(1, intX).Value)
            If dblValor <> 0 Then
                lstActivos.Add(New Book With {.Label = Nombre(CStr(frmInfo.dgActivos.Item(0, intX).Value), strIdioma), .Valor = Cantidad(dblValor), .Nota = ""})
                dblActivos += dblValor
            End If
        Next
        ' Every capital asset is listed, even at zero, at its column 2 value, which the note shows
        ' as the market value. Each line cites the capital note.
        For Each lvi As ListViewItem In frmCapital.lvActivosCapital.Items
            dblValor = Val(lvi.SubItems(2).Text)
            lstActivos.Add(New Book With {.Label = Trim(Nombre(lvi.Text, strIdioma) & " " & Trim(lvi.SubItems(4).Text)), .Valor = Cantidad(dblValor), .Nota = strNotaCapital})
            dblActivos += dblValor
        Next
        For Each lvi As ListViewItem In frmNegocio.lvNegocios.Items
            ' A business's line is the sum of columns 9 to 22, less columns 4 and 5. For example,
            ' columns that total 80,000, with 10,000 in column 4 and 30,000 in column 5, give
            ' 40,000. Only lvNegocios is read here.
            dblValor = -Val(lvi.SubItems(4).Text) - Val(lvi.SubItems(5).Text)
            For intX = 9 To 22
                dblValor += Val(lvi.SubItems(intX).Text)
            Next
            lstActivos.Add(New Book With {.Label = Idioma(strIdioma, "Interés en ", "Interest in ") & lvi.SubItems(1).Text, .Valor = Cantidad(dblValor), .Nota = strNotaNegocios})
            dblActivos += dblValor
        Next
        ' Rows 0 to 5 of dgPasivos are read the same way as the asset rows, and zero rows are
        ' skipped.
        For intX = 0 To 5
            dblValor = Val(frmInfo.dgPasivos.Item(1, intX).Value)
            If dblValor <> 0 Then
                lstPasivos.Add(New Book With {.Label = Nombre(CStr(frmInfo.dgPasivos.Item(0, intX).Value), strIdioma), .Valor = Cantidad(dblValor), .Nota = ""})
                dblPasivos += dblValor
            End If
        Next
        For Each lvi As ListViewItem In frmDeudas.lvDeudas.Items
            ' Column 3 is the amount the debts note shows as the balance.
            dblValor = Val(lvi.SubItems(3).Text)
            lstPasivos.Add(New Book With {.Label = Nombre(lvi.Text, strIdioma), .Valor = Cantidad(dblValor), .Nota = strNotaDeudas})
            dblPasivos += dblValor
        Next
        ' The tax total joins the liabilities only when it is not zero. A negative total would be
        ' listed as a negative liability.
        If dblImpuestos <> 0 Then
            lstPasivos.Add(New Book With {.Label = Idioma(strIdioma, "Contribuciones estimadas sobre ingresos", "Estimated income taxes"), .Valor = Cantidad(dblImpuestos), .Nota = strNotaImpuestos})
            dblPasivos += dblImpuestos
        End If

        Dim strTitulo As String
        Dim strInforme As String
        ' "C" selects the compilation report and "R" the review report. Any other value, including
        ' an empty string, selects the plain accountant's report.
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

        ' The report page comes first: title, client, town, greeting, report body, then the
        ' signature with strInfo(0), the licence in strInfo(8) and Fecha(2). Three blank lines
        ' follow, then the statement heading.
        Dim strDocumento As String = strTitulo & vbCrLf & vbCrLf & strCliente & vbCrLf & Trim(frmInfo.pueblo.Text) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "Estimad" & strTerminacion & " " & strCliente & ":", "Dear " & strCliente & ":") & vbCrLf & vbCrLf & strInforme & vbCrLf & vbCrLf &
            strInfo(0) & vbCrLf & Idioma(strIdioma, "Licencia Núm. ", "License No. ") & strInfo(8) & vbCrLf & Fecha(2, strIdioma) & vbCrLf & vbCrLf & vbCrLf &
            strCliente & vbCrLf & Idioma(strIdioma, "Estado de Situación Financiera", "Statement of Financial Condition") & vbCrLf & strFecha & vbCrLf & vbCrLf &
            Idioma(strIdioma, "ACTIVOS", "ASSETS") & vbCrLf
        ' The label is padded to 60 characters and the amount to 15, so the amounts line up only
        ' in a fixed-width font. Longer labels are not cut and push their amount to the right. A
        ' note reference is added only when Nota is not empty.
        Dim Linea = Function(objLinea As Book) objLinea.Label.PadRight(60) & objLinea.Valor.PadLeft(15) & If(objLinea.Nota <> "", "  " & Idioma(strIdioma, "(Nota ", "(Note ") & objLinea.Nota & ")", "") & vbCrLf
        For Each objLinea As Book In lstActivos
            strDocumento &= Linea(objLinea)
        Next
        strDocumento &= Linea(New Book With {.Label = Idioma(strIdioma, "Total de activos", "Total assets"), .Valor = Cantidad(dblActivos), .Nota = ""}) & vbCrLf &
            Idioma(strIdioma, "PASIVOS Y CAPITAL NETO", "LIABILITIES AND NET WORTH") & vbCrLf
        For Each objLinea As Book In lstPasivos
            strDocumento &= Linea(objLinea)
        Next
        ' Net worth is assets − liabilities, so the last line repeats total assets. For example,
        ' assets of 500,000 and liabilities of 120,000 give a net worth of 380,000 and a closing
        ' total of 500,000.
        strDocumento &= Linea(New Book With {.Label = Idioma(strIdioma, "Total de pasivos", "Total liabilities"), .Valor = Cantidad(dblPasivos), .Nota = ""}) &
            Linea(New Book With {.Label = Idioma(strIdioma, "Capital neto", "Net worth"), .Valor = Cantidad(dblActivos - dblPasivos), .Nota = ""}) &
            Linea(New Book With {.Label = Idioma(strIdioma, "Total de pasivos y capital neto", "Total liabilities and net worth"), .Valor = Cantidad(dblActivos), .Nota = ""}) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "NOTAS AL ESTADO DE SITUACIÓN FINANCIERA", "NOTES TO THE STATEMENT OF FINANCIAL CONDITION") & vbCrLf
        ' Notes print in the order they were added, which matches their numbers.
        For Each objNota As Nota In lstNotas
            strDocumento &= vbCrLf & objNota.Num & ". " & objNota.Title & vbCrLf & objNota.Info & vbCrLf
        Next

        Documento(strDocumento)
    End Sub

    ''' <summary>
    ''' Makes a document in Word with the text given.
    ''' </summary>
    Private Sub Documento(ByVal strDocumento As String)
        ' Each call starts a new Word instance and a new blank document.
        Dim objWord As New Word.Application
        Dim objDocumento As Word.Document = objWord.Documents.Add()
        objDocumento.Content.InsertAfter(strDocumento)
        ' Word is made visible only after the text is in place, and it is left open for the user.
        objWord.Visible = True
    End Sub

    ''' <summary>
    ''' The engagement letter, in English, for a compilation ("C") or a review ("R"), with the
    ''' fee and the extra services item of frmCarta.
    ''' </summary>
    Private Sub EngagementLetterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim blnValid As Boolean = True
        ' The form-level strMensaje is set first, so it holds this text while ValidacionEngage
        ' runs.
        strMensaje = "No se puede crear la carta de compromiso. "
        ValidacionEngage(blnValid)
        If Not blnValid Then
            Exit Sub
        End If
        ' ShowDialog blocks until frmCarta closes. strServicios and decFees are read only after
        ' that.
        frmCarta.ShowDialog()

        Dim strInfo() As String = InfoCompañia()
        Dim strSaludo As String = ""
        ' The letter is always in English, so the salutation always comes from English.
        English(strSaludo)
        Dim strCliente As String = strSaludo & " " & Trim(frmInfo.nombre_txt.Text) & " " & Trim(frmInfo.apellido.Text)
        ' Only "R" gives "review". Every other value of strTipoEstado, "C" included, gives
        ' "compile".
        Dim strTrabajo As String = "compile"
        If strTipoEstado = "R" Then
            strTrabajo = "review"
        End If
        ' Item 1 is written here. strServicios follows it directly, and the fee keeps its cents.
        Documento(Fecha(2, "English") & vbCrLf & vbCrLf & strCliente & vbCrLf & Trim(frmInfo.pueblo.Text) & vbCrLf & vbCrLf &
            "Dear " & strCliente & ":" & vbCrLf & vbCrLf &
            "This letter confirms our understanding of the terms and objectives of our engagement and the nature and limitations of the services we will provide." & vbCrLf & vbCrLf &
            "We will provide the following services:" & vbCrLf & vbCrLf &
            "      1.  We will " & strTrabajo & ", from information you provide, your statement of financial condition as of " & Fecha(1, "English") & " and the related notes." & vbNewLine & vbNewLine &
            strServicios & vbCrLf &
            "Our fee for these services will be " & Format(decFees, "$#,##0.00") & "." & vbCrLf & vbCrLf &
            "If this letter correctly expresses your understanding, please sign below and return a copy to us." & vbCrLf & vbCrLf &
            "Sincerely," & vbCrLf & vbCrLf & strInfo(0) & vbCrLf & "License No. " & strInfo(8) & vbCrLf & vbCrLf &
            "Accepted by:" & vbCrLf & vbCrLf & "______________________________" & vbCrLf & strCliente & vbCrLf & "Date: ________________" & vbCrLf)
    End Sub

    ''' <summary>
    ''' The invoice for the statement, with the fee of frmHonorarios.
    ''' </summary>
    Private Sub Factura(ByVal strIdioma As String)
        Dim blnValid As Boolean = True
        ' The same pattern as the engagement letter: the message is set, the engagement is
        ' validated, and then a dialog runs before decFeesFactura is read.
        strMensaje = "No se puede crear la factura. "
        ValidacionEngage(blnValid)
        If Not blnValid Then
            Exit Sub
        End If
        frmHonorarios.ShowDialog()

        Dim strInfo() As String = InfoCompañia()
        ' For languages other than Spanish, English receives a variable that already holds the
        ' Spanish salutation from saludo_sel.
        Dim strSaludo As String = Trim(frmInfo.saludo_sel.Text)
        If strIdioma <> "Spanish" Then
            English(strSaludo)
        End If
        Dim strServicio As String
        ' These are the same three kinds of engagement as the report in CreacionEstado, and any
        ' other value means preparation.
        Select Case strTipoEstado
            Case "R"
                strServicio = Idioma(strIdioma, "Revisión", "Review")
            Case "C"
                strServicio = Idioma(strIdioma, "Compilación", "Compilation")
            Case Else
                strServicio = Idioma(strIdioma, "Preparación", "Preparation")
        End Select
        strServicio &= Idioma(strIdioma, " del estado de situación financiera personal al ", " of the personal statement of financial condition as of ") & Fecha(1, strIdioma)
        ' The header uses strInfo 0 to 6: name, two address lines, then city, country and zip on
        ' one line, then the phone. Index 7 is not used. There is a single service line, so the
        ' total equals its fee.
        Documento(strInfo(0) & vbCrLf & strInfo(1) & vbCrLf & strInfo(2) & vbCrLf & strInfo(3) & ", " & strInfo(4) & " " & strInfo(5) & vbCrLf &
            Idioma(strIdioma, "Tel. ", "Phone ") & strInfo(6) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "FACTURA", "INVOICE") & vbCrLf & Idioma(strIdioma, "Fecha: ", "Date: ") & Fecha(2, strIdioma) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "Cliente: ", "Client: ") & strSaludo & " " & Trim(frmInfo.nombre_txt.Text) & " " & Trim(frmInfo.apellido.Text) & vbCrLf & Trim(frmInfo.pueblo.Text) & vbCrLf & vbCrLf &
            Idioma(strIdioma, "Servicio", "Service").PadRight(90) & Idioma(strIdioma, "Cantidad", "Amount").PadLeft(15) & vbCrLf &
            strServicio.PadRight(90) & Format(decFeesFactura, "$#,##0.00").PadLeft(15) & vbCrLf & vbCrLf &
            "Total".PadRight(90) & Format(decFeesFactura, "$#,##0.00").PadLeft(15) & vbCrLf)
    End Sub

    ''' <summary>
    ''' The income and expense detail of the businesses checked in frmDetalle, the three years side
    ''' by side. Nothing is made when no business is checked.
    ''' </summary>
    Private Sub IGN(ByVal strIdioma As String)
        ' The list is refilled from lvNegocios on each call, so a row's position in lvIGN matches
        ' its position in lvNegocios. Only columns 1 and 2 are shown.
        frmDetalle.lvIGN.Items.Clear()
        For Each lvi As ListViewItem In frmNegocio.lvNegocios.Items
            frmDetalle.lvIGN.Items.Add(lvi.SubItems(1).Text).SubItems.Add(lvi.SubItems(2).Text)
        Next
        ' intIGN is reset before the dialog. A value of zero after the dialog closes ends the
        ' routine with no document.
        intIGN = 0
        frmDetalle.ShowDialog()
        If intIGN = 0 Then
            Exit Sub
        End If

        ' 43 English names, indexes 0 to 42. They must stay in the same order as strEspañol and as
        ' expense columns 23 to 65.
        Dim strIngles() As String = {"Salaries", "Professional services", "Rent", "Insurance premiums", "Telecommunication services", "Internet and television services", "Bundled services", "Advertising", "Royalties",
            "Virtual tools and subscriptions", "Professional association dues", "Condominium maintenance fees", "Court or out-of-court settlements", "Continuing education", "Interest on business debts",
            "Property taxes", "Other taxes", "State Insurance Fund policy", "Sales and use tax paid", "Depreciation", "Electricity", "Water and sewer", "Health or accident plans", "Federal Social Security",
            "Unemployment insurance", "Automobile expenses", "Other motor vehicle expenses", "Repairs and maintenance", "Travel expenses", "Meals and entertainment", "Office supplies",
            "Supplies used in the business", "Stamps, vouchers and fees", "Shipping and postage", "Uniforms", "Parking and tolls", "Office expenses", "Bank charges", "Bad debts",
            "Administrative expenses", "Donations", "Other expenses", "Gain or loss on sale of assets"}
        ' The Spanish names, as frmGastosNegocio.Grid names its rows.
        Dim strEspañol(42) As String
        ' A temporary frmGastosNegocio exists only so that Grid can be called and column 0, rows 0
        ' to 42, read. Using disposes it afterwards.
        Using frmG As New frmGastosNegocio
            frmG.Grid()
            For intX As Integer = 0 To 42
                strEspañol(intX) = CStr(frmG.dgGastos.Item(0, intX).Value)
            Next
        End Using
        ' The order of this array sets the order of the year columns and must match the tab
        ' captions in the header.
        Dim lstAños() As ListView = {frmNegocio.lvNegocios, frmNegocio.lvNegocioAnt, frmNegocio.lvNegocioAntAnt}
        ' Each row is the label padded to 50 characters, followed by one 15-character amount per
        ' year.
        Dim Fila = Function(strEtiqueta As String, dblValores() As Double) strEtiqueta.PadRight(50) & String.Join("", dblValores.Select(Function(d) Cantidad(d).PadLeft(15))) & vbCrLf
        Dim strDocumento As String = Idioma(strIdioma, "Detalle de Ingresos y Gastos del Negocio", "Business Income and Expense Detail") & vbCrLf &
            Trim(frmInfo.nombre_txt.Text) & " " & Trim(frmInfo.apellido.Text) & vbCrLf
        For Each intIndice As Integer In intIGNIndex
            ' Each chosen index is looked up in all three lists, so each list needs a row at that
            ' index.
            Dim lstItems() As ListViewItem = lstAños.Select(Function(lv) lv.Items(intIndice)).ToArray()
            ' Columna(n) gives the three Val results of column n, one per year.
            Dim Columna = Function(intColumna As Integer) lstItems.Select(Function(lvi) Val(lvi.SubItems(intColumna).Text)).ToArray()
            With lstItems(0)
                ' The name, description and town lines come from the first list only.
                strDocumento &= vbCrLf & .SubItems(1).Text & vbCrLf & .SubItems(2).Text & vbCrLf & .SubItems(3).Text & vbCrLf & vbCrLf &
                    "".PadRight(50) & frmNegocio.TabCorriente.Text.PadLeft(15) & frmNegocio.TabAnt.Text.PadLeft(15) & frmNegocio.TabAntAnt.Text.PadLeft(15) & vbCrLf
            End With
            ' Gross profit is column 6 − column 8 for each year.
            strDocumento &= Fila(Idioma(strIdioma, "Ventas netas", "Net sales"), Columna(6)) & Fila(Idioma(strIdioma, "Costo de ventas", "Cost of sales"), Columna(8)) &
                Fila(Idioma(strIdioma, "Ganancia bruta", "Gross profit"), lstItems.Select(Function(lvi) Val(lvi.SubItems(6).Text) - Val(lvi.SubItems(8).Text)).ToArray()) &
                Idioma(strIdioma, "Gastos:", "Expenses:") & vbCrLf
            For intX As Integer = 0 To 42
                ' Expense line intX reads column 23 + intX. For example, 0 reads 23 and 42 reads
                ' 65.
                strDocumento &= Fila("  " & Idioma(strIdioma, strEspañol(intX), strIngles(intX)), Columna(23 + intX))
            Next
            ' The six extra expenses that have a name, each year's amount under its name.
            For intX As Integer = 66 To 76 Step 2
                ' The copy gives the lambdas below a variable of their own for this step's column.
                Dim intPar As Integer = intX
                ' The pairs sit at 66/67 through 76/77. Names are trimmed, so the " " placeholder
                ' becomes empty and is dropped. Distinct merges the same name across years but
                ' keeps names that differ in case. For example, one name with 500 in the first
                ' list and 300 in the last prints once as 500, 0, 300.
                For Each strNombre As String In lstItems.Select(Function(lvi) Trim(lvi.SubItems(intPar).Text)).Where(Function(n) n <> "").Distinct().ToList()
                    ' A year shows the amount only when its own pair at this position holds the
                    ' name. Otherwise it shows 0.
                    strDocumento &= Fila("  " & strNombre, lstItems.Select(Function(lvi) If(Trim(lvi.SubItems(intPar).Text) = strNombre, Val(lvi.SubItems(intPar + 1).Text), 0)).ToArray())
                Next
            Next
            ' The total comes from column 7 as stored, not from the sum of the lines printed above
            ' it.
            strDocumento &= Fila(Idioma(strIdioma, "Total de gastos", "Total expenses"), Columna(7)) &
                Fila(Idioma(strIdioma, "Ingreso neto", "Net income"), lstItems.Select(Function(lvi) Val(lvi.SubItems(6).Text) - Val(lvi.SubItems(8).Text) - Val(lvi.SubItems(7).Text)).ToArray())
        Next
        ' All checked businesses go into one document, one block after another.
        Documento(strDocumento)
    End Sub

End Class
