' Runs the main window of a personal financial statements program: it places five child forms
' inside itself and opens the other dialogs on demand. It saves and loads data files as plain
' text, where marker lines such as IP***, AC***, NG***, DNG***, DLP*** and ING*** start records
' and fields are joined by &@&, so Salvar and the Open handler must agree field by field. Closing,
' New and Open ask to save when any of four personal fields has text, and go through MenuSalvar,
' which runs Validacion first. Either one can clear blnDispose, which tells the caller to stop.
' The report buttons check each business's yearly data before calling CreacionEstado, and helper
' routines build salutations and dates in Spanish or English.
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Public Class frmMain
    ''' <summary>
    ''' Every child form is created once with this form and reused. A form closed after ShowDialog
    ''' is hidden, not disposed, so frmCompañia and frmDirectorio keep their values between
    ''' openings.
    ''' </summary>
    Dim frmInfo As New frmInfoPersonal
    Dim frmCapital As New frmActivosCapital
    Dim frmDeudas As New frmDeudasLargoPlazo
    Dim frmNegocio As New frmNegocios
    Dim frmIngreso As New frmIngresos
    Dim frmCompañia As New frmCompanyInfo
    Dim frmDirectorio As New frmDataPath
    ''' <summary>
    ''' frmCarta and frmHonorarios are never shown from here, but BorrarApp resets their fee values
    ''' and letter options, so a new or opened file does not carry over another client's fees.
    ''' </summary>
    Dim frmCarta As New frmEngage
    Dim frmHonorarios As New frmFactura
    Dim frmDetalle As New frmIGN
    ''' <summary>
    ''' Holds the path of the current data file. MenuSalvar writes to it without asking when it is
    ''' non-empty. The Open handler sets it before loading a file, SalvarComo and MenuSalvar set it
    ''' after a successful dialog save, and New clears it to empty.
    ''' </summary>
    Dim strDocument As String
    ''' <summary>
    ''' This is True while a close, New or Open saves first. Validacion sets it to False when a
    ''' check fails, and MenuSalvar when its dialog is cancelled; the caller then stops.
    ''' </summary>
    Dim blnDispose As Boolean

    ''' <summary>
    ''' InitializeComponent must run first because it creates EngagementLetterToolStripMenuItem.
    ''' Attaching the Click handler before that would use a menu item that does not exist yet.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler EngagementLetterToolStripMenuItem.Click, AddressOf EngagementLetterToolStripMenuItem_Click
    End Sub

    ''' <summary>
    ''' Each side button brings its overlapping child form to the front by activating it.
    ''' </summary>
    Private Sub cmdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        frmInfo.Activate()
    End Sub

    ''' <summary>
    ''' End stops the whole process as soon as this form is disposed. The hidden dialog forms held
    ''' in the fields above end with it, even though they were never closed.
    ''' </summary>
    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        End

    End Sub

    ''' <summary>
    ''' blnDispose is set first because Validacion, called through MenuSalvar, clears it when any
    ''' check fails, as MenuSalvar does when its dialog is cancelled. Either one cancels the close.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        blnDispose = True

        Dim intRes As Integer
        ' Only the four personal fields decide whether to ask. If all four are blank, the window
        ' closes without a prompt, even when the capital, debt, business or income lists hold
        ' rows.
        If Trim(frmInfo.saludo_sel.Text) <> "" Or Trim(frmInfo.nombre_txt.Text) <> "" Or Trim(frmInfo.apellido.Text) <> "" Or Trim(frmInfo.pueblo.Text) <> "" Then
            intRes = MsgBox("¿Desea guardar el archivo de datos?", MsgBoxStyle.YesNoCancel, "Guardar")
            ' Cancel keeps the window open, and No closes it without saving.
            If intRes = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf intRes = MsgBoxResult.Yes Then
                MenuSalvar()
                If blnDispose = False Then
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' strTemplate is set before Inicial so that it is already filled when the child forms first
    ''' load. strTipoEstado "A" disables the engagement letter item, and the demo value of
    ''' strVersion only changes the window title here.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strTemplate = "c:\ObviZo\EFP\"
        Inicial()
        If strTipoEstado = "A" Then
            EngagementLetterToolStripMenuItem.Enabled = False
        End If
        If strVersion = "Demo" Then
            Me.Text = "Estados Financieros Personales - DEMO"
        End If

    End Sub

    ''' <summary>
    ''' All five children are placed at the same point to the right of the button panel, so they
    ''' overlap. frmInfo is shown last so that it is the active child at startup.
    ''' </summary>
    Private Sub Inicial()
        ' Each child gets MdiParent before Show so that it opens inside this window instead of as
        ' a separate top-level window.
        frmCapital.MdiParent = Me
        frmCapital.Location = New Point(180, 61)
        frmCapital.Show()
        frmDeudas.MdiParent = Me
        frmDeudas.Location = New Point(180, 61)
        frmDeudas.Show()
        frmNegocio.MdiParent = Me
        frmNegocio.Location = New Point(180, 61)
        frmNegocio.Show()
        frmIngreso.MdiParent = Me
        frmIngreso.Location = New Point(180, 61)
        frmIngreso.Show()
        frmInfo.MdiParent = Me
        frmInfo.Location = New Point(180, 61)
        frmInfo.Show()
    End Sub

    Private Sub cmdCapital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapital.Click
        frmCapital.Activate()
    End Sub

    Private Sub cmdDeudas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeudas.Click
        frmDeudas.Activate()
    End Sub

    Private Sub cmdNegocios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNegocios.Click
        frmNegocio.Activate()
    End Sub

    Private Sub cmdIngresos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIngresos.Click
        frmIngreso.Activate()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the company form is closed. Because that form is reused, it comes
    ''' back with the values entered last time.
    ''' </summary>
    Private Sub InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem.Click
        frmCompañia.ShowDialog()
    End Sub

    Private Sub DataPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataPathToolStripMenuItem.Click
        frmDirectorio.ShowDialog()
    End Sub


    ''' <summary>
    ''' Asks to save unsaved personal data, then lets the user pick a data file and rebuilds every
    ''' child form from it. Loading replaces all current data, because BorrarApp runs as soon as the
    ''' first line is recognised.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim intRes As Integer
        If Trim(frmInfo.saludo_sel.Text) <> "" Or Trim(frmInfo.nombre_txt.Text) <> "" Or Trim(frmInfo.apellido.Text) <> "" Or Trim(frmInfo.pueblo.Text) <> "" Then
            intRes = MsgBox("¿Desea guardar el archivo de datos?", MsgBoxStyle.YesNoCancel, "Guardar")
            ' A Cancel answer aborts the open. A Yes answer saves first, and a save that fails
            ' validation or is cancelled aborts it too.
            If intRes = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf intRes = MsgBoxResult.Yes Then
                blnDispose = True
                MenuSalvar()
                If blnDispose = False Then Exit Sub
            End If
        End If

        ' The first ten lines of info.txt are skipped, and the eleventh becomes the dialog's
        ' starting folder. If the file is missing or unreadable, the exception is swallowed and
        ' the dialog keeps whatever folder it had before.
        Try
            Using sr As New IO.StreamReader("c:\ObviZo\EFP\info.txt")
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                diaOpen.InitialDirectory = sr.ReadLine()
                sr.Close()
            End Using
        Catch ex As Exception

        End Try
        With diaOpen
            .Multiselect = False
            .ShowHelp = False
            .FileName = ""
            .ShowHelp = False
            .Filter = "Fist Software Files|*.fsf"
            ' Cancelling the dialog leaves the current data and strDocument untouched.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Using sr As New IO.StreamReader(.FileName)
                    Dim strTemp As String
                    Dim intLoc As Integer
                    Dim intX As Integer

                    ' An empty file makes ReadLine return Nothing, which does not equal "IP***",
                    ' so it gets the same invalid-file message. Exit Sub inside Using still
                    ' disposes the reader.
                    strTemp = sr.ReadLine
                    If strTemp <> "IP***" Then
                        MsgBox("El archivo seleccionado no es un archivo válido.", MsgBoxStyle.Critical, "Open / Abrir")
                        Exit Sub
                    Else
                        ' strDocument takes the chosen path before parsing, so a later plain Save
                        ' writes back to this same file.
                        strDocument = .FileName
                        ' BorrarApp empties all the lists first, so each Items.Count read below
                        ' starts at zero and equals the index of the item about to be added.
                        BorrarApp()
                        ' Fields are split with InStr and Mid. For "A&@&BB&@&rest", InStr gives 2,
                        ' Mid(strTemp, 1, 1) is "A", and Mid(strTemp, 5) is "BB&@&rest". The last
                        ' field on a line has no delimiter after it and takes the remainder. If a
                        ' delimiter is missing, intLoc is 0 and Mid gets a length of -1, which
                        ' raises an ArgumentException.
                        strTemp = sr.ReadLine
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.saludo_sel.Text = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.nombre_txt.Text = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.apellido.Text = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.pueblo.Text = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        ' CDate parses the text that Salvar wrote from the picker's Text, so
                        ' reading it back depends on the current culture accepting that date
                        ' format.
                        frmInfo.dtFecha.Value = CDate(strTemp)

                        strTemp = sr.ReadLine()
                        intLoc = InStr(strTemp, "&@&")
                        ' These nine values must be in the same order as the asset line in Salvar.
                        ' Rows 0 to 8 must exist: BorrarApp cleared the grid and then called
                        ' frmInfo.CargarGrids.
                        frmInfo.dgActivos.Rows(0).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(1).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(2).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(3).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(4).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(5).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(6).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgActivos.Rows(7).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        frmInfo.dgActivos.Rows(8).Cells(1).Value = strTemp

                        ' Six liability values fill column 1 of rows 0 to 5 in Salvar's order. The
                        ' sixth takes the rest of the line.
                        strTemp = sr.ReadLine()
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgPasivos.Rows(0).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgPasivos.Rows(1).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgPasivos.Rows(2).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgPasivos.Rows(3).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.dgPasivos.Rows(4).Cells(1).Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        frmInfo.dgPasivos.Rows(5).Cells(1).Value = strTemp

                        ' Option quantity, price, name and expiry date, in that order. The first
                        ' two are strings assigned to numeric controls through implicit
                        ' conversion.
                        strTemp = sr.ReadLine()
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.nupCantidad.Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.nupPrecio.Value = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        intLoc = InStr(strTemp, "&@&")
                        frmInfo.txtNombreOA.Text = Mid(strTemp, 1, intLoc - 1)
                        strTemp = Mid(strTemp, intLoc + 3)
                        frmInfo.dtExp.Value = CDate(strTemp)

                        ' Each branch reads one line past its record, so strTemp already holds the
                        ' next marker when the loop tests it again. Records of different kinds may
                        ' come in any order.
                        strTemp = sr.ReadLine()
                        Do While True
                            ' A capital asset record is one line of five fields, which become the
                            ' item text and subitems 1 to 4.
                            If strTemp = "AC***" Then
                                Dim intX2 As Integer
                                strTemp = sr.ReadLine()
                                intX2 = frmCapital.lvActivosCapital.Items.Count
                                intLoc = InStr(strTemp, "&@&")
                                frmCapital.lvActivosCapital.Items.Add(Mid(strTemp, 1, intLoc - 1))

                                strTemp = Mid(strTemp, intLoc + 3)
                                intLoc = InStr(strTemp, "&@&")
                                frmCapital.lvActivosCapital.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))

                                strTemp = Mid(strTemp, intLoc + 3)
                                intLoc = InStr(strTemp, "&@&")
                                frmCapital.lvActivosCapital.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))

                                strTemp = Mid(strTemp, intLoc + 3)
                                intLoc = InStr(strTemp, "&@&")
                                frmCapital.lvActivosCapital.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))

                                strTemp = Mid(strTemp, intLoc + 3)
                                frmCapital.lvActivosCapital.Items(intX2).SubItems.Add(strTemp)
                                strTemp = sr.ReadLine()
                            ElseIf strTemp = "NG***" Then
                                Dim intX2 As Integer
                                strTemp = sr.ReadLine()
                                intX2 = frmNegocio.lvNegocios.Items.Count
                                intLoc = InStr(strTemp, "&@&")
                                frmNegocio.lvNegocios.Items.Add(Mid(strTemp, 1, intLoc - 1))
                                For intX = 0 To 20
                                    strTemp = Mid(strTemp, intLoc + 3)
                                    intLoc = InStr(strTemp, "&@&")
                                    frmNegocio.lvNegocios.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                Next

                                strTemp = Mid(strTemp, intLoc + 3)
                                frmNegocio.lvNegocios.Items(intX2).SubItems.Add(strTemp)

                                ' The line after the first year line decides the layout. DNG***
                                ' right away means the record has a single year line and one
                                ' detail line; any other text is taken as the second year line.
                                strTemp = sr.ReadLine()
                                If strTemp = "DNG***" Then
                                    ' Here the two prior-year lists get copies of columns 0 to 5
                                    ' from the current year, then 17 zeros for columns 6 to 22.
                                    ' Indexing lvNegocioAnt by intX2 works only because every
                                    ' business record adds exactly one item to each of the three
                                    ' lists, keeping their indices aligned.
                                    frmNegocio.lvNegocioAnt.Items.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(0).Text)
                                    frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(1).Text)
                                    frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(2).Text)
                                    frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(3).Text)
                                    frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(4).Text)
                                    frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(5).Text)

                                    frmNegocio.lvNegocioAntAnt.Items.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(0).Text)
                                    frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(1).Text)
                                    frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(2).Text)
                                    frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(3).Text)
                                    frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(4).Text)
                                    frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(frmNegocio.lvNegocios.Items(intX2).SubItems(5).Text)

                                    For intX = 0 To 16
                                        frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(0)
                                        frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(0)
                                    Next

                                    ' The single detail line gives the current year 40 fields,
                                    ' columns 23 to 62 (first field, 38 from the loop, last
                                    ' field). Each prior-year list gets a zero in column 23 to
                                    ' keep pace.
                                    strTemp = sr.ReadLine()

                                    intLoc = InStr(strTemp, "&@&")
                                    frmNegocio.lvNegocios.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                    frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(0)
                                    frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(0)

                                    For intX = 0 To 37
                                        strTemp = Mid(strTemp, intLoc + 3)
                                        intLoc = InStr(strTemp, "&@&")
                                        frmNegocio.lvNegocios.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                    Next

                                    strTemp = Mid(strTemp, intLoc + 3)
                                    frmNegocio.lvNegocios.Items(intX2).SubItems.Add(strTemp)

                                    ' Reads past the detail line, so strTemp holds the next record
                                    ' marker for the loop.
                                    strTemp = sr.ReadLine()
                                    ' Zeros fill the prior-year lists to column 65 and the current
                                    ' year's from 63 to 65; then six blank and zero pairs fill
                                    ' columns 66 to 77 of all three, as Salvar reads them.
                                    For intX = 0 To 41
                                        frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add("0")
                                        frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add("0")
                                        If intX > 38 Then frmNegocio.lvNegocios.Items(intX2).SubItems.Add("0")
                                    Next

                                    For intX = 0 To 5
                                        frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add(" ")
                                        frmNegocio.lvNegocioAnt.Items(intX2).SubItems.Add("0")

                                        frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add(" ")
                                        frmNegocio.lvNegocioAntAnt.Items(intX2).SubItems.Add("0")
                                        frmNegocio.lvNegocios.Items(intX2).SubItems.Add(" ")
                                        frmNegocio.lvNegocios.Items(intX2).SubItems.Add("0")
                                    Next
                                Else
                                    ' strTemp already holds the second year line. intX3 is the new
                                    ' index in lvNegocioAnt, which equals this business's index in
                                    ' lvNegocios as long as the three lists stay aligned.
                                    Dim intX3 As Integer
                                    intX3 = frmNegocio.lvNegocioAnt.Items.Count
                                    intLoc = InStr(strTemp, "&@&")
                                    frmNegocio.lvNegocioAnt.Items.Add(Mid(strTemp, 1, intLoc - 1))

                                    For intX = 0 To 20
                                        strTemp = Mid(strTemp, intLoc + 3)
                                        intLoc = InStr(strTemp, "&@&")
                                        frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                    Next
                                    strTemp = Mid(strTemp, intLoc + 3)
                                    frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(strTemp)

                                    ' The third year line fills lvNegocioAntAnt the same way, with
                                    ' 23 columns.
                                    strTemp = sr.ReadLine()
                                    intX3 = frmNegocio.lvNegocioAntAnt.Items.Count
                                    intLoc = InStr(strTemp, "&@&")
                                    frmNegocio.lvNegocioAntAnt.Items.Add(Mid(strTemp, 1, intLoc - 1))

                                    For intX = 0 To 20
                                        strTemp = Mid(strTemp, intLoc + 3)
                                        intLoc = InStr(strTemp, "&@&")
                                        frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                    Next
                                    strTemp = Mid(strTemp, intLoc + 3)
                                    frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(strTemp)
                                    strTemp = sr.ReadLine()

                                    If strTemp = "DNG***" Then
                                        strTemp = sr.ReadLine()
                                        intLoc = InStr(strTemp, "&@&")
                                        ' Salvar writes subitems 23 to 77 per year, which is 55
                                        ' values with 54 delimiters, so Split returns 55 parts.
                                        ' Only then are the three detail lines parsed as columns
                                        ' 23 to 77 of each list.
                                        If Split(strTemp, "&@&").Length = 55 Then
                                            frmNegocio.lvNegocios.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                            For intX = 0 To 52
                                                strTemp = Mid(strTemp, intLoc + 3)
                                                intLoc = InStr(strTemp, "&@&")
                                                frmNegocio.lvNegocios.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                            Next
                                            strTemp = Mid(strTemp, intLoc + 3)
                                            frmNegocio.lvNegocios.Items(intX3).SubItems.Add(strTemp)

                                            strTemp = sr.ReadLine()
                                            intLoc = InStr(strTemp, "&@&")
                                            frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                            For intX = 0 To 52
                                                strTemp = Mid(strTemp, intLoc + 3)
                                                intLoc = InStr(strTemp, "&@&")
                                                frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                            Next
                                            strTemp = Mid(strTemp, intLoc + 3)
                                            frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(strTemp)

                                            strTemp = sr.ReadLine()
                                            intLoc = InStr(strTemp, "&@&")
                                            frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                            For intX = 0 To 52
                                                strTemp = Mid(strTemp, intLoc + 3)
                                                intLoc = InStr(strTemp, "&@&")
                                                frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                            Next
                                            strTemp = Mid(strTemp, intLoc + 3)
                                            frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(strTemp)
                                            ' Moves past the third detail line so the loop sees
                                            ' the next marker.
                                            strTemp = sr.ReadLine()
                                        Else
                                            ' A detail block whose first line has any other length
                                            ' is discarded, up to the next record marker, which the
                                            ' loop then tests. Each list gets 43 zeros (columns 23
                                            ' to 65) and then six blank and zero pairs (columns 66
                                            ' to 77), which also gives 55 columns.
                                            Do
                                                strTemp = sr.ReadLine()
                                            Loop While InStr(strTemp, "&@&") > 0
                                            For intX = 0 To 42
                                                frmNegocio.lvNegocios.Items(intX3).SubItems.Add("0")
                                                frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add("0")
                                                frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add("0")
                                            Next
                                            For intX = 0 To 5
                                                frmNegocio.lvNegocios.Items(intX3).SubItems.Add(" ")
                                                frmNegocio.lvNegocios.Items(intX3).SubItems.Add("0")
                                                frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(" ")
                                                frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add("0")
                                                frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(" ")
                                                frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add("0")
                                            Next
                                        End If
                                    Else
                                        ' With no DNG*** line, strTemp already holds the next
                                        ' record marker. Columns 23 to 77 of all three lists are
                                        ' filled with the same 43 zeros and six blank and zero
                                        ' pairs, so every business ends with 78 columns.
                                        For intX = 0 To 42
                                            frmNegocio.lvNegocios.Items(intX3).SubItems.Add("0")
                                            frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add("0")
                                            frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add("0")
                                        Next
                                        For intX = 0 To 5
                                            frmNegocio.lvNegocios.Items(intX3).SubItems.Add(" ")
                                            frmNegocio.lvNegocios.Items(intX3).SubItems.Add("0")
                                            frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add(" ")
                                            frmNegocio.lvNegocioAnt.Items(intX3).SubItems.Add("0")
                                            frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add(" ")
                                            frmNegocio.lvNegocioAntAnt.Items(intX3).SubItems.Add("0")
                                        Next
                                    End If
                                End If
                            ElseIf strTemp = "DLP***" Then
                                Dim intX2 As Integer
                                strTemp = sr.ReadLine()
                                intX2 = frmDeudas.lvDeudas.Items.Count
                                intLoc = InStr(strTemp, "&@&")
                                frmDeudas.lvDeudas.Items.Add(Mid(strTemp, 1, intLoc - 1))
                                For intX = 0 To 2
                                    strTemp = Mid(strTemp, intLoc + 3)
                                    intLoc = InStr(strTemp, "&@&")
                                    frmDeudas.lvDeudas.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                Next

                                strTemp = Mid(strTemp, intLoc + 3)
                                frmDeudas.lvDeudas.Items(intX2).SubItems.Add(strTemp)
                                strTemp = sr.ReadLine()
                            ElseIf strTemp = "ING***" Then
                                Dim intX2 As Integer
                                strTemp = sr.ReadLine()
                                intX2 = frmIngreso.lvIngresos.Items.Count
                                intLoc = InStr(strTemp, "&@&")
                                frmIngreso.lvIngresos.Items.Add(Mid(strTemp, 1, intLoc - 1))
                                For intX = 0 To 3
                                    strTemp = Mid(strTemp, intLoc + 3)
                                    intLoc = InStr(strTemp, "&@&")
                                    frmIngreso.lvIngresos.Items(intX2).SubItems.Add(Mid(strTemp, 1, intLoc - 1))
                                Next

                                strTemp = Mid(strTemp, intLoc + 3)
                                frmIngreso.lvIngresos.Items(intX2).SubItems.Add(strTemp)
                                strTemp = sr.ReadLine()
                            Else
                                Exit Do
                            End If

                        Loop

                    End If
                    sr.Close()
                End Using
            End If
        End With

    End Sub

    ''' <summary>
    ''' Resets every child form to an empty client. It does not touch strDocument, so each caller
    ''' sets or clears that itself.
    ''' </summary>
    Private Sub BorrarApp()
        frmCapital.lvActivosCapital.Items.Clear()
        frmDeudas.lvDeudas.Items.Clear()
        frmNegocio.lvNegocios.Items.Clear()
        frmNegocio.lvNegocioAnt.Items.Clear()
        frmNegocio.lvNegocioAntAnt.Items.Clear()
        frmIngreso.lvIngresos.Items.Clear()

        frmCapital.LimpiarTope()
        frmDeudas.LimpiarTope()
        frmNegocio.LimpiarTope()
        frmIngreso.LimpiarTope()

        ' The fee controls are set from the string "0.00", which converts implicitly to their
        ' numeric Value.
        frmCarta.nudFees.Value = "0.00"
        frmHonorarios.nudFees.Value = "0.00"

        frmCarta.chkIncluir.Checked = False
        frmCarta.txtServicios.Text = "We will also (discussion of other services, if any)..."

        frmInfo.nombre_txt.Text = ""
        frmInfo.apellido.Text = ""
        frmInfo.dtFecha.Value = Now
        frmInfo.dtExp.Value = Now
        frmInfo.nupPrecio.Value = 0
        frmInfo.txtNombreOA.Text = ""
        frmInfo.nupCantidad.Value = 0
        frmInfo.saludo_sel.SelectedItem = Nothing
        ' Rows.Clear must come before CargarGrids, which rebuilds the fixed asset and liability
        ' rows that Validacion, Salvar and the Open handler address by index 0 to 8 and 0 to 5.
        frmInfo.dgActivos.Rows.Clear()
        frmInfo.dgPasivos.Rows.Clear()
        frmInfo.pueblo.SelectedItem = Nothing
        frmInfo.CargarGrids()
        frmInfo.Activate()

        ' In the demo version DemoMain runs after the reset, so whatever it sets is applied on top
        ' of the cleared form.
        If strVersion = "Demo" Then
            frmInfo.DemoMain()
        End If
    End Sub


    ''' <summary>
    ''' Checks the personal form in a fixed order and stops at the first failure. It shows a
    ''' message, brings frmInfo forward, puts focus on the field, and sets both blnValid and
    ''' blnDispose to False. Callers must set blnValid to True beforehand, because success never
    ''' writes it.
    ''' </summary>
    Private Sub Validacion(ByRef blnValid As Boolean, ByVal intTipo As Integer)
        Dim intX As Integer
        Dim strError As String
        strError = ""
        ' ActivosDemo runs before any check, so the checks see the values it leaves.
        If strVersion = "Demo" Then
            frmInfo.ActivosDemo()
        End If
        ' intTipo 2 adds a "cannot be saved" prefix to every message. Any other value leaves the
        ' messages without a prefix.
        If intTipo = 2 Then
            strError = "La información no puede ser guardada. "
        End If
        If Trim(frmInfo.saludo_sel.Text) = "" Then
            MsgBox(strError & "Debe escoger el saludo correspondiente.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.saludo_sel.Focus()
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Trim(frmInfo.nombre_txt.Text) = "" Then
            MsgBox(strError & "Debe llenar la información del campo 'Nombre'.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.nombre_txt.Focus()
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Trim(frmInfo.apellido.Text) = "" Then
            MsgBox(strError & "Debe llenar la información del campo 'Apellidos'.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.apellido.Focus()
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Trim(frmInfo.pueblo.Text) = "" Then
            MsgBox(strError & "Debe escoger el pueblo correspondiente.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.pueblo.Focus()
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        ' Int32.TryParse uses the integer style, so "1500" passes, while "1,500", "12.5" and an
        ' empty cell fail. A failing cell is reset to 0 and opened for editing, so the user sees
        ' where the error is.
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 0).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Efectivo'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 0).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 0)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 1).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Certificados de Depósito'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 1).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 1)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 2).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Cuentas por Cobrar'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 2).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 2)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 3).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Pólizas de Seguro - Cash Values'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 3).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 3)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 4).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Muebles y Enseres'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 4).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 4)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 5).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Vehículos de Motor'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 5).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 5)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 6).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Joyas'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 6).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 6)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 7).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Opciones de Acciones'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 7).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 7)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgActivos.Item(1, 8).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del activo 'Otros Activos'.", MsgBoxStyle.Exclamation, "Información Personal - Activos")
            frmInfo.Activate()
            frmInfo.dgActivos.Item(1, 8).Value = 0
            frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 8)
            frmInfo.dgActivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgPasivos.Item(1, 0).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del pasivo 'Gastos Acumulados por Pagar'.", MsgBoxStyle.Exclamation, "Información Personal - Pasivos")
            frmInfo.Activate()
            frmInfo.dgPasivos.Item(1, 0).Value = 0
            frmInfo.dgPasivos.CurrentCell = frmInfo.dgPasivos.Item(1, 0)
            frmInfo.dgPasivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgPasivos.Item(1, 1).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del pasivo 'Contribuciones por Pagar'.", MsgBoxStyle.Exclamation, "Información Personal - Pasivos")
            frmInfo.Activate()
            frmInfo.dgPasivos.Item(1, 1).Value = 0
            frmInfo.dgPasivos.CurrentCell = frmInfo.dgPasivos.Item(1, 1)
            frmInfo.dgPasivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgPasivos.Item(1, 2).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del pasivo 'Tarjetas de Crédito'.", MsgBoxStyle.Exclamation, "Información Personal - Pasivos")
            frmInfo.Activate()
            frmInfo.dgPasivos.Item(1, 2).Value = 0
            frmInfo.dgPasivos.CurrentCell = frmInfo.dgPasivos.Item(1, 2)
            frmInfo.dgPasivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgPasivos.Item(1, 3).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del pasivo 'Pensión Alimentaria'.", MsgBoxStyle.Exclamation, "Información Personal - Pasivos")
            frmInfo.Activate()
            frmInfo.dgPasivos.Item(1, 3).Value = 0
            frmInfo.dgPasivos.CurrentCell = frmInfo.dgPasivos.Item(1, 3)
            frmInfo.dgPasivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgPasivos.Item(1, 4).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del pasivo 'Líneas de Crédito'.", MsgBoxStyle.Exclamation, "Información Personal - Pasivos")
            frmInfo.Activate()
            frmInfo.dgPasivos.Item(1, 4).Value = 0
            frmInfo.dgPasivos.CurrentCell = frmInfo.dgPasivos.Item(1, 4)
            frmInfo.dgPasivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        If Int32.TryParse(frmInfo.dgPasivos.Item(1, 5).FormattedValue, intX) = False Then
            MsgBox(strError & "Debe escribir un número entero en la cantidad del pasivo 'Otras Deudas'.", MsgBoxStyle.Exclamation, "Información Personal - Pasivos")
            frmInfo.Activate()
            frmInfo.dgPasivos.Item(1, 5).Value = 0
            frmInfo.dgPasivos.CurrentCell = frmInfo.dgPasivos.Item(1, 5)
            frmInfo.dgPasivos.BeginEdit(True)
            blnValid = False
            blnDispose = False
            Exit Sub
        End If
        ' Row 7 is the stock options asset. A value above zero requires a quantity, a price and a
        ' name, checked in that order.
        If frmInfo.dgActivos.Item(1, 7).Value > 0 Then
            If frmInfo.nupCantidad.Value = 0 Then
                MsgBox(strError & "Debe especificar la cantidad de las acciones.", MsgBoxStyle.Exclamation, "Información Personal - Opciones de Acciones")
                frmInfo.Activate()
                frmInfo.nupCantidad.Focus()
                blnValid = False
                blnDispose = False
                Exit Sub
            End If
            If frmInfo.nupPrecio.Value = 0 Then
                MsgBox(strError & "Debe especificar el precio de las acciones.", MsgBoxStyle.Exclamation, "Información Personal - Opciones de Acciones")
                frmInfo.Activate()
                frmInfo.nupPrecio.Focus()
                blnValid = False
                blnDispose = False
                Exit Sub
            End If
            If Trim(frmInfo.txtNombreOA.Text) = "" Then
                MsgBox(strError & "Debe especificar el nombre de las acciones.", MsgBoxStyle.Exclamation, "Información Personal - Opciones de Acciones")
                frmInfo.Activate()
                frmInfo.txtNombreOA.Focus()
                blnValid = False
                blnDispose = False
                Exit Sub
            End If
        Else

            ' With no option value, the demo version forces the quantity to 0, so the demo never
            ' reaches the prompt below.
            If strVersion = "Demo" Then
                frmInfo.nupCantidad.Value = 0

            End If

            If frmInfo.nupCantidad.Value > 0 Then
                ' OK sends the user back to enter a market value and cancels the save. Cancel
                ' instead clears the option fields and lets validation pass.
                If MsgBox(strError & "Existe información en la sección de 'Opciones de Acciones', pero no está especificado el valor en el mercado del activo. Presiones 'OK' para entrar el valor del mercado o 'Cancel' para borrar la información de las opciones.", MsgBoxStyle.OkCancel, "Información Personal - Opciones de Acciones") = MsgBoxResult.Ok Then
                    frmInfo.Activate()
                    frmInfo.dgActivos.Item(1, 7).Value = 0
                    frmInfo.dgActivos.CurrentCell = frmInfo.dgActivos.Item(1, 7)
                    frmInfo.dgActivos.BeginEdit(True)
                    blnValid = False
                    blnDispose = False
                    Exit Sub
                Else
                    frmInfo.nupPrecio.Value = 0
                    frmInfo.txtNombreOA.Text = ""
                    frmInfo.dtExp.Value = Now
                    frmInfo.nupCantidad.Value = 0
                End If
            Else
                ' With neither an option value nor a quantity, leftover price, name and expiry
                ' date are still cleared, so they are not saved.
                frmInfo.nupPrecio.Value = 0
                frmInfo.txtNombreOA.Text = ""
                frmInfo.dtExp.Value = Now
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three outputs are Spanish gender forms chosen by salutation. strArticuloDe is a suffix:
    ''' "l" has no space, and " la" starts with one. For example, "de" &amp; strArticuloDe gives
    ''' "del" or "de la". strArticulo is "El" or "La", and strTerminacion "o" or "a". Any
    ''' salutation not listed, including "CPA", gets the masculine forms.
    ''' </summary>
    Private Sub Spanish(ByRef strArticuloDe As String, ByRef strArticulo As String, ByRef strTerminacion As String)
        Select Case frmInfo.saludo_sel.Text
            Case "Dr."
                strArticuloDe = "l"
            Case "Dra."
                strArticuloDe = " la"
            Case "Lcda."
                strArticuloDe = " la"
            Case "Lcdo."
                strArticuloDe = "l"
            Case "Sr."
                strArticuloDe = "l"
            Case "Sra."
                strArticuloDe = " la"
            Case "Srta."
                strArticuloDe = " la"
            Case Else
                strArticuloDe = "l"
        End Select

        Select Case frmInfo.saludo_sel.Text
            Case "Dr."
                strArticulo = "El"
            Case "Dra."
                strArticulo = "La"
            Case "Lcda."
                strArticulo = "La"
            Case "Lcdo."
                strArticulo = "El"
            Case "Sr."
                strArticulo = "El"
            Case "Sra."
                strArticulo = "La"
            Case "Srta."
                strArticulo = "La"
            Case Else
                strArticulo = "El"
        End Select

        Select Case frmInfo.saludo_sel.Text
            Case "Dr."
                strTerminacion = "o"
            Case "Dra."
                strTerminacion = "a"
            Case "Lcda."
                strTerminacion = "a"
            Case "Lcdo."
                strTerminacion = "o"
            Case "Sr."
                strTerminacion = "o"
            Case "Sra."
                strTerminacion = "a"
            Case "Srta."
                strTerminacion = "a"
            Case Else
                strTerminacion = "o"
        End Select
    End Sub

    ''' <summary>
    ''' Maps the Spanish salutation to an English one. Both doctor forms give "Dr.", both attorney
    ''' forms give "Atty.", "CPA" stays as it is, and a blank or unlisted salutation gives "Mr.".
    ''' </summary>
    Private Sub English(ByRef strSaludo As String)

        Select Case frmInfo.saludo_sel.Text
            Case "Dr."
                strSaludo = "Dr."
            Case "Dra."
                strSaludo = "Dr."
            Case "Lcda."
                strSaludo = "Atty."
            Case "Lcdo."
                strSaludo = "Atty."
            Case "Sr."
                strSaludo = "Mr."
            Case "Sra."
                strSaludo = "Mrs."
            Case "Srta."
                strSaludo = "Ms."
            Case "CPA"
                strSaludo = "CPA"
            Case Else
                strSaludo = "Mr."
        End Select

    End Sub

    ''' <summary>
    ''' Builds a long date. intTF picks the source: 1 for frmInfo.dtFecha, 2 for the current time, 3
    ''' for frmInfo.dtExp. Any other intTF leaves dtFecha at its default value. strIdioma "Spanish"
    ''' gives the Spanish form, and every other value gives English. The function has no declared
    ''' return type, so it returns Object.
    ''' </summary>
    Private Function Fecha(ByVal intTF As Integer, ByVal strIdioma As String)
        Dim strFecha As String
        Dim dtFecha As Date
        strFecha = ""
        Select Case intTF
            Case 1
                dtFecha = frmInfo.dtFecha.Value
            Case 2
                dtFecha = Now
            Case 3
                dtFecha = frmInfo.dtExp.Value
        End Select
        If strIdioma = "Spanish" Then
            ' Str puts a leading space before a non-negative number, and Trim removes it. For day
            ' 5 of month 3 the Spanish result is "5 de marzo de " plus the year.
            strFecha = Trim(Str(dtFecha.Day)) & " de "
            Select Case dtFecha.Month
                Case 1
                    strFecha = strFecha & "enero"
                Case 2
                    strFecha = strFecha & "febrero"
                Case 3
                    strFecha = strFecha & "marzo"
                Case 4
                    strFecha = strFecha & "abril"
                Case 5
                    strFecha = strFecha & "mayo"
                Case 6
                    strFecha = strFecha & "junio"
                Case 7
                    strFecha = strFecha & "julio"
                Case 8
                    strFecha = strFecha & "agosto"
                Case 9
                    strFecha = strFecha & "septiembre"
                Case 10
                    strFecha = strFecha & "octubre"
                Case 11
                    strFecha = strFecha & "noviembre"
                Case 12
                    strFecha = strFecha & "diciembre"
            End Select
            strFecha = strFecha & " de " & Trim(Str(dtFecha.Year))
        Else
            Select Case dtFecha.Month
                Case 1
                    strFecha = "January"
                Case 2
                    strFecha = "February"
                Case 3
                    strFecha = "March"
                Case 4
                    strFecha = "April"
                Case 5
                    strFecha = "May"
                Case 6
                    strFecha = "June"
                Case 7
                    strFecha = "July"
                Case 8
                    strFecha = "August"
                Case 9
                    strFecha = "September"
                Case 10
                    strFecha = "October"
                Case 11
                    strFecha = "November"
                Case 12
                    strFecha = "December"
            End Select
            ' The English form puts the month first. For day 5 of month 3 it is "March 5, " plus
            ' the year.
            strFecha = strFecha & " " & Trim(Str(dtFecha.Day)) & ", " & Trim(Str(dtFecha.Year))
        End If
        Return strFecha
    End Function

    ''' <summary>
    ''' Before building the Spanish report, checks each business's column 6 across the three years,
    ''' read as numbers through implicit conversion. A zero current year with either prior year
    ''' above zero asks for the current year. A non-zero current year with a zero prior year but a
    ''' non-zero year before that asks for the prior year. For example, current 0 with the two prior
    ''' years 0 and 5 stops; current 7, prior 0, and 5 the year before stops; current 7, prior 5,
    ''' and 0 the year before passes.
    ''' </summary>
    Private Sub cmdCrear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCrear.Click
        Dim intX As Integer
        For intX = 0 To frmNegocio.lvNegocios.Items.Count - 1 Step 1
            ' Text that is not numeric makes this comparison raise an InvalidCastException.
            ' Indexing the prior-year lists by intX depends on the three lists staying aligned.
            If frmNegocio.lvNegocios.Items(intX).SubItems(6).Text = 0 Then
                If frmNegocio.lvNegocioAnt.Items(intX).SubItems(6).Text > 0 Or frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(6).Text > 0 Then
                    MessageBox.Show("Falta entar la información del negocio '" & frmNegocio.lvNegocios.Items(intX).SubItems(1).Text & "' del año " & frmNegocio.TabCorriente.Text & ", para poder generar el informe.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                If frmNegocio.lvNegocioAnt.Items(intX).SubItems(6).Text = 0 Then
                    If frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(6).Text > 0 Then
                        MessageBox.Show("Falta entar la información del negocio '" & frmNegocio.lvNegocios.Items(intX).SubItems(1).Text & "' del año " & frmNegocio.TabAnt.Text & ", para poder generar el informe.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
        Next
        ' Only the first gap found is reported, and the report is built only when no business
        ' stops the loop.
        CreacionEstado("Spanish")
    End Sub

    ''' <summary>
    ''' Applies the same year checks as cmdCrear_Click, with English messages, and then builds the
    ''' English report.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        Dim intX As Integer
        For intX = 0 To frmNegocio.lvNegocios.Items.Count - 1 Step 1
            If frmNegocio.lvNegocios.Items(intX).SubItems(6).Text = 0 Then
                If frmNegocio.lvNegocioAnt.Items(intX).SubItems(6).Text > 0 Or frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(6).Text > 0 Then
                    MessageBox.Show("Missing information for the business '" & frmNegocio.lvNegocios.Items(intX).SubItems(1).Text & "' for the year " & frmNegocio.TabCorriente.Text & ", to generate the report.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                If frmNegocio.lvNegocioAnt.Items(intX).SubItems(6).Text = 0 Then
                    If frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(6).Text > 0 Then
                        MessageBox.Show("Missing information for the business '" & frmNegocio.lvNegocios.Items(intX).SubItems(1).Text & "' for the year " & frmNegocio.TabAnt.Text & ", to generate the report.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
        Next
        CreacionEstado("English")
    End Sub


    ''' <summary>
    ''' Validates as for a save, then always shows the Save As dialog, even when strDocument already
    ''' has a path.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim blnValid As Boolean
        blnValid = True
        Validacion(blnValid, 2)
        If blnValid Then
            SalvarComo()
        End If
    End Sub

    ''' <summary>
    ''' Unlike MenuSalvar, cancelling here shows a message but leaves blnDispose unchanged, because
    ''' no close, New or Open waits on this path.
    ''' </summary>
    Private Sub SalvarComo()
        Try
            ' Same settings read as in the Open handler: the eleventh line of info.txt becomes the
            ' starting folder, and any error keeps the previous folder.
            Using sr As New IO.StreamReader("c:\ObviZo\EFP\info.txt")
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                sr.ReadLine()
                diaSave.InitialDirectory = sr.ReadLine()
                sr.Close()
            End Using
        Catch ex As Exception

        End Try
        With diaSave
            .FileName = ""
            .ShowHelp = False
            .OverwritePrompt = True
            .ValidateNames = True
            .Filter = "Fist Software Files|*.fsf"
            ' Salvar runs before strDocument is updated, so if writing throws, the remembered path
            ' stays the old one.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Salvar(.FileName)
                strDocument = .FileName
            Else
                MsgBox("La información no ha sido guardada.", MsgBoxStyle.Information, "Cancelado")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the whole client to strDirectorio in the layout the Open handler reads, replacing any
    ''' existing file. A field that itself contains &amp;@&amp; would shift every later field on its
    ''' line when the file is read back.
    ''' </summary>
    Private Sub Salvar(ByVal strDirectorio As String)
        Dim intX As Integer
        Using sw As New IO.StreamWriter(strDirectorio)
            'Información Personal
            sw.WriteLine("IP***")
            ' Writes salutation, first name, surname, town and the date picker's display text,
            ' trimmed and joined by &@&. The Open handler gives them back to the same four fields
            ' and CDate.
            sw.WriteLine(Trim(frmInfo.saludo_sel.Text) & "&@&" & Trim(frmInfo.nombre_txt.Text) & "&@&" & Trim(frmInfo.apellido.Text) & "&@&" & Trim(frmInfo.pueblo.Text) & "&@&" & Trim(frmInfo.dtFecha.Text))
            sw.WriteLine(Trim(frmInfo.dgActivos.Rows(0).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(1).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(2).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(3).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(4).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(5).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(6).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(7).Cells(1).Value) & "&@&" & Trim(frmInfo.dgActivos.Rows(8).Cells(1).Value))
            sw.WriteLine(Trim(frmInfo.dgPasivos.Rows(0).Cells(1).Value) & "&@&" & Trim(frmInfo.dgPasivos.Rows(1).Cells(1).Value) & "&@&" & Trim(frmInfo.dgPasivos.Rows(2).Cells(1).Value) & "&@&" & Trim(frmInfo.dgPasivos.Rows(3).Cells(1).Value) & "&@&" & Trim(frmInfo.dgPasivos.Rows(4).Cells(1).Value) & "&@&" & Trim(frmInfo.dgPasivos.Rows(5).Cells(1).Value))
            ' Str always writes "." as the decimal separator and adds a leading space, which Trim
            ' removes. The expiry date is written as the picker's display text, like the date
            ' above.
            sw.WriteLine(Trim(Str(frmInfo.nupCantidad.Value)) & "&@&" & Trim(Str(frmInfo.nupPrecio.Value)) & "&@&" & Trim(frmInfo.txtNombreOA.Text) & "&@&" & Trim(frmInfo.dtExp.Text))
            'Activos de Capital
            If frmCapital.lvActivosCapital.Items.Count > 0 Then
                ' Each capital asset gets its own AC*** marker and one line of five columns. An
                ' empty list writes nothing, and the Open handler then adds no items.
                For intX = 0 To frmCapital.lvActivosCapital.Items.Count - 1 Step 1
                    sw.WriteLine("AC***")
                    sw.WriteLine(frmCapital.lvActivosCapital.Items(intX).Text & "&@&" & frmCapital.lvActivosCapital.Items(intX).SubItems(1).Text _
                                & "&@&" & frmCapital.lvActivosCapital.Items(intX).SubItems(2).Text & "&@&" & frmCapital.lvActivosCapital.Items(intX).SubItems(3).Text _
                                & "&@&" & frmCapital.lvActivosCapital.Items(intX).SubItems(4).Text)


                Next
            End If
            'Negocios
            If frmNegocio.lvNegocios.Items.Count > 0 Then
                ' Each business writes NG***, three year lines of columns 0 to 22 (current, prior,
                ' the year before), then DNG*** and three detail lines of columns 23 to 77 in the
                ' same year order. The Open handler's 55-field branch reads this layout, and every
                ' list item must have at least 78 columns or the SubItems index raises an
                ' exception.
                For intX = 0 To frmNegocio.lvNegocios.Items.Count - 1 Step 1
                    sw.WriteLine("NG***")
                    sw.WriteLine(frmNegocio.lvNegocios.Items(intX).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(1).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(2).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(3).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(4).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(5).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(6).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(7).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(8).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(9).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(10).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(11).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(12).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(13).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(14).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(15).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(16).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(17).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(18).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(19).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(20).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(21).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(22).Text)

                    sw.WriteLine(frmNegocio.lvNegocioAnt.Items(intX).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(1).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(2).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(3).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(4).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(5).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(6).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(7).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(8).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(9).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(10).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(11).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(12).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(13).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(14).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(15).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(16).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(17).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(18).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(19).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(20).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(21).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(22).Text)

                    sw.WriteLine(frmNegocio.lvNegocioAntAnt.Items(intX).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(1).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(2).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(3).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(4).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(5).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(6).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(7).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(8).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(9).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(10).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(11).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(12).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(13).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(14).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(15).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(16).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(17).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(18).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(19).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(20).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(21).Text _
                            & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(22).Text)


                    sw.WriteLine("DNG***")
                    ' Columns 23 to 77 make 55 values, which is the Split length the Open handler
                    ' checks before parsing a detail block.
                    sw.WriteLine(frmNegocio.lvNegocios.Items(intX).SubItems(23).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(24).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(25).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(26).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(27).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(28).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(29).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(30).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(31).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(32).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(33).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(34).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(35).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(36).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(37).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(38).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(39).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(40).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(41).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(42).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(43).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(44).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(45).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(46).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(47).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(48).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(49).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(50).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(51).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(52).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(53).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(54).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(55).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(56).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(57).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(58).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(59).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(60).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(61).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(62).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(63).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(64).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(65).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(66).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(67).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(68).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(69).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(70).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(71).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(72).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(73).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(74).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(75).Text & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(76).Text _
                                & "&@&" & frmNegocio.lvNegocios.Items(intX).SubItems(77).Text)

                    sw.WriteLine(frmNegocio.lvNegocioAnt.Items(intX).SubItems(23).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(24).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(25).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(26).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(27).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(28).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(29).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(30).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(31).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(32).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(33).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(34).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(35).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(36).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(37).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(38).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(39).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(40).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(41).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(42).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(43).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(44).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(45).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(46).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(47).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(48).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(49).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(50).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(51).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(52).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(53).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(54).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(55).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(56).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(57).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(58).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(59).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(60).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(61).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(62).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(63).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(64).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(65).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(66).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(67).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(68).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(69).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(70).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(71).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(72).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(73).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(74).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(75).Text & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(76).Text _
                                & "&@&" & frmNegocio.lvNegocioAnt.Items(intX).SubItems(77).Text)

                    sw.WriteLine(frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(23).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(24).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(25).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(26).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(27).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(28).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(29).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(30).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(31).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(32).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(33).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(34).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(35).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(36).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(37).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(38).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(39).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(40).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(41).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(42).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(43).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(44).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(45).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(46).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(47).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(48).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(49).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(50).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(51).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(52).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(53).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(54).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(55).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(56).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(57).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(58).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(59).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(60).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(61).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(62).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(63).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(64).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(65).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(66).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(67).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(68).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(69).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(70).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(71).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(72).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(73).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(74).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(75).Text & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(76).Text _
                                & "&@&" & frmNegocio.lvNegocioAntAnt.Items(intX).SubItems(77).Text)

                Next
            End If
            'Deudas a Largo Plazo
            If frmDeudas.lvDeudas.Items.Count > 0 Then
                ' Each long-term debt writes DLP*** and a line of five columns, 0 to 4.
                For intX = 0 To frmDeudas.lvDeudas.Items.Count - 1 Step 1
                    sw.WriteLine("DLP***")
                    sw.WriteLine(frmDeudas.lvDeudas.Items(intX).Text & "&@&" & frmDeudas.lvDeudas.Items(intX).SubItems(1).Text _
                                & "&@&" & frmDeudas.lvDeudas.Items(intX).SubItems(2).Text & "&@&" & frmDeudas.lvDeudas.Items(intX).SubItems(3).Text _
                                & "&@&" & frmDeudas.lvDeudas.Items(intX).SubItems(4).Text)
                Next
            End If
            'Ingresos
            If frmIngreso.lvIngresos.Items.Count > 0 Then
                ' Each income item writes ING*** and a line of six columns, 0 to 5, matching the
                ' six the Open handler adds back.
                For intX = 0 To frmIngreso.lvIngresos.Items.Count - 1 Step 1
                    sw.WriteLine("ING***")
                    sw.WriteLine(frmIngreso.lvIngresos.Items(intX).Text & "&@&" & frmIngreso.lvIngresos.Items(intX).SubItems(1).Text _
                                & "&@&" & frmIngreso.lvIngresos.Items(intX).SubItems(2).Text & "&@&" & frmIngreso.lvIngresos.Items(intX).SubItems(3).Text _
                                & "&@&" & frmIngreso.lvIngresos.Items(intX).SubItems(4).Text & "&@&" & frmIngreso.lvIngresos.Items(intX).SubItems(5).Text)
                Next
            End If
            sw.Close()
        End Using
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        MenuSalvar()

    End Sub

    ''' <summary>
    ''' Validates, then writes to strDocument when it is set, or asks for a path when it is not.
    ''' Both a failed check (through Validacion) and a cancelled dialog leave blnDispose False,
    ''' which is how the close, New and Open handlers learn to stop. A successful save leaves
    ''' blnDispose as the caller set it.
    ''' </summary>
    Private Sub MenuSalvar()
        Dim blnValid As Boolean
        blnValid = True
        Validacion(blnValid, 2)
        If blnValid Then
            ' An existing path is overwritten without a dialog or prompt.
            If strDocument <> "" Then
                Salvar(strDocument)
            Else
                ' Reads the same starting folder from the eleventh line of info.txt as SalvarComo
                ' does, ignoring any error.
                Try
                    Using sr As New IO.StreamReader("c:\ObviZo\EFP\info.txt")
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        sr.ReadLine()
                        diaSave.InitialDirectory = sr.ReadLine()
                        sr.Close()
                    End Using
                Catch ex As Exception

                End Try
                With diaSave
                    .FileName = ""
                    .ShowHelp = False
                    .OverwritePrompt = True
                    .ValidateNames = True
                    .Filter = "Fist Software Files|*.fsf"
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Salvar(.FileName)
                        strDocument = .FileName
                    Else
                        MsgBox("La información no ha sido guardada.", MsgBoxStyle.Information, "Cancelado")
                        blnDispose = False
                    End If
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the form only when one of the four personal fields has text. When all four are blank,
    ''' nothing is reset, and any list data stays along with strDocument.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim intRes As Integer
        If Trim(frmInfo.saludo_sel.Text) <> "" Or Trim(frmInfo.nombre_txt.Text) <> "" Or Trim(frmInfo.apellido.Text) <> "" Or Trim(frmInfo.pueblo.Text) <> "" Then
            intRes = MsgBox("¿Desea guardar el archivo de datos?", MsgBoxStyle.YesNoCancel, "Guardar")
            If intRes = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf intRes = MsgBoxResult.Yes Then
                blnDispose = True
                MenuSalvar()
                If blnDispose = False Then Exit Sub
            End If
            ' Both Yes and No end in a cleared form with no document path. Yes runs MenuSalvar
            ' first, and a save that fails or is cancelled keeps the form as it is.
            BorrarApp()
            strDocument = ""
            frmInfo.Activate()
        End If

    End Sub


    ''' <summary>
    ''' Focus moves to the side button whenever the File menu is clicked, so the control that had
    ''' focus in a child form loses it.
    ''' </summary>
    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click
        cmdInfo.Focus()
    End Sub

    ''' <summary>
    ''' Opens the help index page from the program folder through Help.ShowHelp, with this form as
    ''' the parent.
    ''' </summary>
    Private Sub ShowHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHelpToolStripMenuItem.Click
        Help.ShowHelp(Me, "C:\ObviZo\EFP\Help\index.htm")
    End Sub

    ''' <summary>
    ''' Workbooks.Add with a file name creates a new workbook based on that file rather than opening
    ''' the file itself, so saving the questionnaire does not overwrite the template. Excel is made
    ''' visible and stays open for the user after this method returns.
    ''' </summary>
    Private Sub CuestionarioDeEstadosFinancierosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CuestionarioDeEstadosFinancierosToolStripMenuItem.Click
        Dim objApp As New Excel.Application
        objApp.Workbooks.Add("C:\ObviZo\EFP\cuestionario.xlsx")
        objApp.Application.Visible = True
    End Sub

    ''' <summary>
    ''' Makes the same four personal-field checks as Validacion, prefixed by strMensaje, but without
    ''' the grid or option checks and without touching blnDispose. The caller must set blnValid to
    ''' True first. The last check needs no Exit Sub because nothing follows it.
    ''' </summary>
    Private Sub ValidacionEngage(ByRef blnValid As Boolean)
        If Trim(frmInfo.saludo_sel.Text) = "" Then
            MsgBox(strMensaje & "Debe escoger el saludo correspondiente.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.saludo_sel.Focus()
            blnValid = False
            Exit Sub
        End If
        If Trim(frmInfo.nombre_txt.Text) = "" Then
            MsgBox(strMensaje & "Debe llenar la información del campo 'Nombre'.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.nombre_txt.Focus()
            blnValid = False
            Exit Sub
        End If
        If Trim(frmInfo.apellido.Text) = "" Then
            MsgBox(strMensaje & "Debe llenar la información del campo 'Apellidos'.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.apellido.Focus()
            blnValid = False
            Exit Sub
        End If
        If Trim(frmInfo.pueblo.Text) = "" Then
            MsgBox(strMensaje & "Debe escoger el pueblo correspondiente.", MsgBoxStyle.Exclamation, "Información Personal")
            frmInfo.Activate()
            frmInfo.pueblo.Focus()
            blnValid = False
        End If

    End Sub

    ''' <summary>
    ''' Passes a web address to Help.ShowHelp instead of a local help file.
    ''' </summary>
    Private Sub ObviZoWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObviZoWebsiteToolStripMenuItem.Click
        Help.ShowHelp(Me, "http:\\www.obvizopr.com")
    End Sub

    ''' <summary>
    ''' The menu item only picks the language string passed to IGN. The same holds for the English
    ''' item below.
    ''' </summary>
    Private Sub EspañolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem.Click
        IGN("Spanish")
    End Sub

    Private Sub InglésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InglésToolStripMenuItem.Click
        IGN("English")
    End Sub

    ''' <summary>
    ''' The menu item only picks the language string passed to Factura. The same holds for the
    ''' English item below.
    ''' </summary>
    Private Sub EspañolToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem1.Click
        Factura("Spanish")
    End Sub

    Private Sub InglesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InglesToolStripMenuItem.Click
        Factura("English")
    End Sub

    ''' <summary>
    ''' A plain holder for three strings, Label, Valor and Nota, each backed by its own private
    ''' field. No value is checked, so any of them may be Nothing.
    ''' </summary>
    Public Class Book
        Public Property Label() As String
            Get
                Return _Label
            End Get
            Set(ByVal value As String)
                _Label = value
            End Set
        End Property
        Private _Label As String
        Public Property Valor() As String
            Get
                Return _Valor
            End Get
            Set(ByVal value As String)
                _Valor = value
            End Set
        End Property
        Private _Valor As String
        Public Property Nota() As String
            Get
                Return _Nota
            End Get
            Set(ByVal value As String)
                _Nota = value
            End Set
        End Property
        Private _Nota As String
    End Class
    ''' <summary>
    ''' A plain holder for three strings, Num, Title and Info, with no checks or conversion. Num is
    ''' a string, so any numeric meaning is up to whoever fills it.
    ''' </summary>
    Public Class Nota
        Public Property Num() As String
            Get
                Return _Num
            End Get
            Set(ByVal value As String)
                _Num = value
            End Set
        End Property
        Private _Num As String
        Public Property Title() As String
            Get
                Return _Title
            End Get
            Set(ByVal value As String)
                _Title = value
            End Set
        End Property
        Private _Title As String
        Public Property Info() As String
            Get
                Return _Info
            End Get
            Set(ByVal value As String)
                _Info = value
            End Set
        End Property
        Private _Info As String
    End Class


End Class
