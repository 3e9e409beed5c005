' Licence dialog shown at startup: it displays strMensaje and a code in lblCodigo, and the user
' either activates or continues as demo, with strVersion set to "Full" or "Demo" before frmSplash
' is shown. Activation compares the typed serial with Codificador's result for the displayed code
' and, on a match, saves the serial to serial.dat. The Paint handler reshapes the window into a
' rounded rectangle, and the copy button puts the code on the clipboard.
Imports System.IO

Public Class frmSerial

    Private Sub frmSerial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblMensaje.Text = strMensaje
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        End
    End Sub

    Private Sub cmdActivar_Click(sender As Object, e As EventArgs) Handles cmdActivar.Click
        ' Mid(..., 10) keeps the text from the 10th character onward, so the first nine characters
        ' never affect the match; UCase makes the comparison case-insensitive.
        If Mid(UCase(txtSerial.Text), 10) = Mid(UCase(Codificador(lblCodigo.Text)), 10) Then
            strVersion = "Full"
            ' This StreamWriter constructor overwrites any existing serial.dat rather than
            ' appending to it.
            Using objEscritor As New StreamWriter("c:\ObviZo\EFP\serial.dat")
                'Proceso guardar el archivo serial.dat donde estará el serial del cliente.
                objEscritor.WriteLine(txtSerial.Text)
                objEscritor.Close()
            End Using
            Me.Close()
            Dim frm As New frmSplash
            frmSplash.Show()
            Me.Hide()
        Else
            ' Style 48 is MsgBoxStyle.Exclamation. The field is then cleared and refocused for
            ' another attempt.
            MsgBox("El número serial de la licencia no es válido. Favor de intentarlo nuevamente.", 48, "Licencia Inválida")
            txtSerial.Text = ""
            txtSerial.Focus()
        End If

    End Sub

    Private Sub cmdDemo_Click(sender As Object, e As EventArgs) Handles cmdDemo.Click
        MsgBox("La versión demo de la aplicación limita la utilización de las funcionalidades de la misma. Algunas opciones no apareceran disponibles y se limitará la cantidad de entradas.", MsgBoxStyle.Information, "Demo")

        strVersion = "Demo"
        Dim frm As New frmSplash
        frmSplash.Show()
        Me.Close()
    End Sub

    Private Sub frmSerial_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint


        'Este proceso hace que las esquinas aparezcan redondeadas para mayor
        'belleza del programa principal
        Dim Anillo As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath

        Dim Forma As Integer
        Dim Diametro As Integer
        Dim alfa As Integer

        If Forma = 0 Then
            If Diametro = 0 Then
                Diametro = 40
            End If
            Dim d As Integer = Diametro
            ' Rounds the diameter down to a multiple of 10, e.g. 45 becomes 40.
            If (d Mod 10) <> 0 Then
                d -= (d Mod 10)
            End If
            Dim r1 As Rectangle = New Rectangle(0, Me.Height - d, d, d)
            Dim r2 As Rectangle = New Rectangle(Me.Width - d + 1, Me.Height - d, d, d)
            Anillo.AddArc(0, 0, d, d, 180.0F, 90.0F)
            Anillo.AddArc(Me.Width - d + 1, 0, d, d, 270.0F, 90.0F)
            ' This band fills the space between the top and bottom arcs. For a form 300 high with
            ' d = 40, it runs from y = 20 to y = 280.
            Anillo.AddRectangle(New Rectangle(0, d / 2, Me.Width, Me.Height - d))
            Anillo.AddArc(r1, -270.0F, 90.0F)
            Anillo.AddArc(r2, 360.0F, 90.0F)
            Me.BackColor = System.Drawing.Color.DarkGray
        Else
            If Diametro = 0 Then
                Diametro = Me.Width
            End If
            If alfa = 0 Then
                alfa = Me.Height
            End If
            Anillo.AddEllipse(New Rectangle(0, 0, Diametro, alfa))
            Me.BackColor = System.Drawing.Color.IndianRed
        End If

        ' The region clips the window, so corners outside the path are neither drawn nor
        ' clickable.
        Me.Region = New Region(Anillo)


    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Try
            My.Computer.Clipboard.SetText(lblCodigo.Text)
            btnCopy.Text = "Copiado!"
            ' DoEvents repaints the button with "Copiado!" before Sleep blocks the UI thread for
            ' three seconds.
            Application.DoEvents()
            System.Threading.Thread.Sleep(3000)
            btnCopy.Text = "Copiar"
        Catch ex As Exception

        End Try

    End Sub
End Class
