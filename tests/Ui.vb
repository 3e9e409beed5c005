Imports System.Collections.Generic
Imports System.IO
Imports System.Threading

''' <summary>
''' Runs every test's forms on one UI thread, as the program does, in a folder laid out as the
''' installation (c:\ObviZo\EFP\ under MONO_IOMAP=all), and answers dialogs from a timer.
''' </summary>
Module Ui
    Private ctlUI As Control
    Private ReadOnly objCandado As New Object
    Private colRespuestas As New Queue(Of String)
    Public lstMensajes As New List(Of String)
    Public strCarpeta As String

    Private Sub Iniciar()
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
            Process.Start("ln", "-s c: """ & Path.Combine(strCarpeta, "C:") & """").WaitForExit()
            Directory.SetCurrentDirectory(strCarpeta)
            Dim objListo As New ManualResetEvent(False)
            Dim hilo As New Thread(Sub()
                                       ctlUI = New Control()
                                       ctlUI.CreateControl()
                                       Dim h = ctlUI.Handle
                                       objListo.Set()
                                       Application.Run()
                                   End Sub)
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
            objListo.WaitOne()
        End SyncLock
    End Sub

    ''' <summary>Runs the action on the UI thread; its exception is thrown here.</summary>
    Public Sub EnUI(ByVal accion As Action)
        Iniciar()
        Dim exError As Exception = Nothing
        Dim objResultado As IAsyncResult = ctlUI.BeginInvoke(New MethodInvoker(Sub()
                                                                             Try
                                                                                 accion()
                                                                             Catch ex As Exception
                                                                                 exError = ex
                                                                             End Try
                                                                         End Sub))
        If Not objResultado.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("La interfaz no respondió en 60 segundos.")
        If exError IsNot Nothing Then Throw New Exception(exError.Message, exError)
    End Sub

    ''' <summary>
    ''' Clicks, in turn, the button with each text on the top open form as it appears; a message
    ''' box is recorded in lstMensajes as "caption|text" first. Call on the UI thread before the
    ''' click that opens the dialogs.
    ''' </summary>
    Public Sub Responder(ByVal ParamArray strBotones() As String)
        lstMensajes.Clear()
        colRespuestas = New Queue(Of String)(strBotones)
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler tmr.Tick, Sub()
                                 If colRespuestas.Count = 0 Then
                                     tmr.Stop()
                                     Exit Sub
                                 End If
                                 If Application.OpenForms.Count = 0 Then Exit Sub
                                 Dim frmArriba As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                 Dim btn As Control = Buscar(frmArriba, colRespuestas.Peek())
                                 If btn Is Nothing OrElse Not frmArriba.Visible Then Exit Sub
                                 colRespuestas.Dequeue()
                                 If frmArriba.GetType().Name = "MessageBoxForm" Then
                                     lstMensajes.Add(frmArriba.Text & "|" & frmArriba.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmArriba))
                                 End If
                                 ctlUI.BeginInvoke(New MethodInvoker(Sub() CType(btn, Object).PerformClick()))
                             End Sub
        tmr.Start()
    End Sub

    Public ReadOnly Property Pendientes() As Integer
        Get
            Return colRespuestas.Count
        End Get
    End Property

    Private Function Buscar(ByVal ctlPadre As Control, ByVal strTexto As String) As Control
        For Each ctl As Control In ctlPadre.Controls
            If (TypeOf ctl Is ButtonBase) AndAlso ctl.Text = strTexto Then Return ctl
            Dim ctlHallado As Control = Buscar(ctl, strTexto)
            If ctlHallado IsNot Nothing Then Return ctlHallado
        Next
        Return Nothing
    End Function

End Module
