Imports System.Collections.Generic
Imports System.IO
Imports System.Threading
Imports EstadosFinancieros

''' <summary>
''' Runs every test's forms on one UI thread, as the program does, in a folder laid out as the
''' installation (c:\ObviZo\EFP\ under MONO_IOMAP=all), and answers dialogs from a timer.
''' </summary>
Module Ui
    Private ctlUI As Control
    Private ReadOnly objCandado As New Object
    Private colRespuestas As New Queue(Of Object)
    Private tmrRespuestas As System.Windows.Forms.Timer
    Public lstMensajes As New List(Of String)
    Public lstArranque As List(Of String)
    Public strCarpeta As String

    Public Sub Iniciar()
        SyncLock objCandado
            If ctlUI IsNot Nothing Then Exit Sub
            strCarpeta = Path.Combine(Path.GetTempPath(), "efp-" & Guid.NewGuid().ToString("N"))
            Dim strInstalacion As String = Path.Combine(strCarpeta, "c:/ObviZo/EFP")
            Directory.CreateDirectory(strInstalacion)
            Dim strFuente As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Ui).Assembly.Location), "../../../../install"))
            For Each strArchivo As String In Directory.GetFiles(strFuente, "*", SearchOption.AllDirectories)
                Dim strDestino As String = Path.Combine(strInstalacion, strArchivo.Substring(strFuente.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(strDestino))
                File.Copy(strArchivo, strDestino)
            Next
            Process.Start("ln", "-s c: """ & Path.Combine(strCarpeta, "C:") & """").WaitForExit(10000)
            Directory.SetCurrentDirectory(strCarpeta)
            Dim objListo As New ManualResetEvent(False)
            Dim exError As Exception = Nothing
            Dim hilo As New Thread(Sub()
                                       Try
                                           Dim ctl As New Control()
                                           ctl.CreateControl()
                                           Dim h = ctl.Handle
                                           ctlUI = ctl
                                       Catch ex As Exception
                                           exError = ex
                                       End Try
                                       objListo.Set()
                                       If ctlUI IsNot Nothing Then Application.Run()
                                   End Sub)
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
            If Not objListo.WaitOne(60000) Then Throw New TimeoutException("La interfaz no arrancó en 60 segundos")
            If exError IsNot Nothing Then Throw New Exception(exError.Message, exError)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread; its exception is thrown here. First, while the UI thread
    ''' waits, the finalizers of what earlier tests left run: without that, Mono's libgdiplus was seen
    ''' now and then to corrupt the heap and crash the test host.
    ''' </summary>
    Public Sub EnUI(ByVal accion As Action)
        Iniciar()
        Dim exError As Exception = Nothing
        Dim objResultado As IAsyncResult = ctlUI.BeginInvoke(New MethodInvoker(Sub()
                                                                             GC.Collect()
                                                                             GC.WaitForPendingFinalizers()
                                                                             Try
                                                                                 accion()
                                                                             Catch ex As Exception
                                                                                 exError = ex
                                                                             End Try
                                                                         End Sub))
        If Not objResultado.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("La interfaz no respondió en 60 segundos: " & String.Join(", ", From f As Form In Application.OpenForms.Cast(Of Form)() Where f.Visible Select f.GetType().Name & " " & f.Text & " " & CStr(If(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f), ""))) & "; " & String.Join(", ", lstMensajes) & "; " & colRespuestas.Count)
        If exError IsNot Nothing Then Throw New Exception(exError.Message, exError)
    End Sub

    ''' <summary>
    ''' The first time, starts the program as a user does: the splash, the licence dialog answered
    ''' with Versión Demo. Then the splash's button (Compilación or Revisión) opens a new main
    ''' window; earlier ones stay open (their Disposed handler calls End).
    ''' </summary>
    Public Function Principal(Optional ByVal strBoton As String = "Compilación") As frmMain
        Dim frmPortada As frmSplash = Global.EstadosFinancieros.My.MyProject.Forms.frmSplash
        Responder()
        If lstArranque Is Nothing Then
            Responder("Versión Demo", "OK")
            frmPortada.Show()
            lstArranque = New List(Of String)(lstMensajes)
        End If
        Dim lstAnteriores As List(Of frmMain) = Application.OpenForms.OfType(Of frmMain)().ToList()
        frmPortada.Show()
        CType(Buscar(frmPortada, strBoton), Button).PerformClick()
        Return Application.OpenForms.OfType(Of frmMain)().Single(Function(f) Not lstAnteriores.Contains(f))
    End Function

    Public Function Hijo(Of T As Form)(ByVal frmPrincipal As frmMain) As T
        Return frmPrincipal.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Answers, in turn, each dialog as it comes to the top (the last modal form, else the last form): a text clicks the button with that
    ''' text; a function is called with the top form until it returns True. A message
    ''' box is recorded in lstMensajes as "caption|text". Call on the UI thread before the click
    ''' that opens the dialogs.
    ''' </summary>
    Public Sub Responder(ByVal ParamArray objRespuestas() As Object)
        lstMensajes.Clear()
        colRespuestas = New Queue(Of Object)(objRespuestas)
        If tmrRespuestas IsNot Nothing Then tmrRespuestas.Stop()
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 150}
        tmrRespuestas = tmr
        AddHandler tmr.Tick, Sub()
                                 If colRespuestas.Count = 0 Then
                                     tmr.Stop()
                                     Exit Sub
                                 End If
                                 Dim lstAbiertas As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
                                 If lstAbiertas.Count = 0 Then Exit Sub
                                 Dim frmArriba As Form = If(lstAbiertas.LastOrDefault(Function(f) f.Modal), lstAbiertas.Last())
                                 Dim objRespuesta As Object = colRespuestas.Peek()
                                 If TypeOf objRespuesta Is String Then
                                     Dim btn As Control = Buscar(frmArriba, CStr(objRespuesta))
                                     If btn Is Nothing Then Exit Sub
                                     colRespuestas.Dequeue()
                                     If frmArriba.GetType().Name = "MessageBoxForm" Then
                                         lstMensajes.Add(frmArriba.Text & "|" & frmArriba.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmArriba))
                                     End If
                                     Pulsar(CType(btn, IButtonControl))
                                 Else
                                     tmr.Stop()
                                     If objRespuesta.Invoke(frmArriba) Then colRespuestas.Dequeue()
                                     tmr.Start()
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>An answer for the dialog of type T: the action fills it and clicks its button.</summary>
    Public Function Dialogo(Of T As Form)(ByVal accion As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(frmDialogo As Form)
                   If Not TypeOf frmDialogo Is T Then Return False
                   accion(CType(frmDialogo, T))
                   Return True
               End Function
    End Function

    ''' <summary>Clicks the button once the timer's tick has returned, so the dialog it opens is answered too.</summary>
    Public Sub Pulsar(ByVal btn As IButtonControl)
        ctlUI.BeginInvoke(New MethodInvoker(AddressOf btn.PerformClick))
    End Sub

    ''' <summary>An answer for a file dialog: types the path and accepts.</summary>
    Public Function Archivo(ByVal strRuta As String) As Func(Of Form, Boolean)
        Return Function(frmDialogo As Form)
                   If frmDialogo.AcceptButton Is Nothing Then Return False
                   Dim cbNombre As Control = Buscar(frmDialogo, Function(ctl) TypeOf ctl Is ComboBox AndAlso CType(ctl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
                   If cbNombre Is Nothing Then Return False
                   cbNombre.Text = strRuta
                   Pulsar(frmDialogo.AcceptButton)
                   Return True
               End Function
    End Function

    ''' <summary>Selects a row of a list view as a click of the user does, and raises its Click.</summary>
    Public Sub Elegir(ByVal lv As ListView, ByVal intFila As Integer)
        lv.Items(intFila).Selected = True
        lv.FocusedItem = lv.Items(intFila)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lv, {EventArgs.Empty})
    End Sub

    ''' <summary>Types the text in the row's amount cell as a user does: through the cell's editing control, then leaves it.</summary>
    Public Sub Escribir(ByVal dg As DataGridView, ByVal intFila As Integer, ByVal strTexto As String)
        dg.CurrentCell = dg(1, intFila)
        dg.BeginEdit(True)
        dg.EditingControl.Text = strTexto
        dg.EndEdit()
    End Sub

    Public ReadOnly Property Pendientes() As Integer
        Get
            Return colRespuestas.Count
        End Get
    End Property

    Public Function Buscar(ByVal ctlPadre As Control, ByVal strTexto As String) As Control
        Return Buscar(ctlPadre, Function(ctl) (TypeOf ctl Is ButtonBase) AndAlso ctl.Text = strTexto)
    End Function

    Public Function Buscar(ByVal ctlPadre As Control, ByVal fnEs As Func(Of Control, Boolean)) As Control
        For Each ctl As Control In ctlPadre.Controls
            If fnEs(ctl) Then Return ctl
            Dim ctlHallado As Control = Buscar(ctl, fnEs)
            If ctlHallado IsNot Nothing Then Return ctlHallado
        Next
        Return Nothing
    End Function

End Module
