Imports EstadosFinancieros

''' <summary>
''' Tests of startup: the demo path with no serial, and a serial that is refused.
''' </summary>
Public Class ArranqueTests

    ''' <summary>
    ''' With no serial, startup shows the demo notice first and runs in Demo mode. It ends with
    ''' frmInfoPersonal active and the splash hidden.
    ''' </summary>
    <Fact>
    Public Sub SinSerialLaDemoLlevaALaPortadaYCompilacionAbreLaVentanaPrincipal()
        EnUI(Sub()
                 Dim frmPrincipal As frmMain = Principal()
                 Assert.Equal("Demo|La versión demo de la aplicación limita la utilización de las funcionalidades de la misma. Algunas opciones no apareceran disponibles y se limitará la cantidad de entradas.", lstArranque(0))
                 Assert.Equal("Demo", strVersion)
                 Assert.Equal("Estados Financieros Personales - DEMO", frmPrincipal.Text)
                 ' The statement type is recorded as "C" once the Compilación path is taken from
                 ' the start screen.
                 Assert.Equal("C", strTipoEstado)
                 Assert.IsType(Of frmInfoPersonal)(frmPrincipal.ActiveMdiChild)
                 Assert.False(Global.EstadosFinancieros.My.MyProject.Forms.frmSplash.Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' A refused serial shows its message, clears the field and keeps the dialog open for another
    ''' try. The version does not become Full.
    ''' </summary>
    <Fact>
    Public Sub UnSerialEquivocadoSeRechazaYElDialogoSigue()
        EnUI(Sub()
                 Dim frmLicencia As New frmSerial
                 frmLicencia.Show()
                 frmLicencia.lblCodigo.Text = "EFP-VL-1234ABCD"
                 frmLicencia.txtSerial.Text = "20260101-EFP1234567890"
                 Responder("OK")
                 frmLicencia.cmdActivar.PerformClick()
                 Assert.Equal("Licencia Inválida|El número serial de la licencia no es válido. Favor de intentarlo nuevamente.", lstMensajes(0))
                 Assert.True(frmLicencia.Visible)
                 Assert.Equal("", frmLicencia.txtSerial.Text)
                 Assert.NotEqual("Full", strVersion)
                 ' The form was opened by the test itself, so the test closes it.
                 frmLicencia.Close()
             End Sub)
    End Sub

End Class
