Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.IO

Public Class frmSplash

    ''' <summary>
    ''' Stores the mode letter in the module-wide strTipoEstado before frmMain is created, so the
    ''' value is already set when frmMain is shown; the splash is hidden rather than closed.
    ''' </summary>
    Private Sub Levantar(strTipo As String)

        strTipoEstado = strTipo
        Dim frm As New frmMain
        frm.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without closing other forms first.
    ''' </summary>
    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        End
    End Sub

    Private Sub cmdCompilacion_Click(sender As Object, e As EventArgs) Handles cmdCompilacion.Click
        Levantar("C")
    End Sub

    Private Sub cmdRevision_Click(sender As Object, e As EventArgs) Handles cmdRevision.Click
        ' The Load handler changes this caption to "Contador" when info.txt says so, and that
        ' caption then selects mode "A" instead of "R".
        If cmdRevision.Text = "Contador" Then
            Levantar("A")
        Else
            Levantar("R")
        End If
    End Sub

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim strMehar As String = ""
        Dim strFirstSoft As String = ""
        Dim strArchivo(9) As String

        Try
            ' Only the first line of serial.dat is used; if the file is missing or unreadable,
            ' strFirstSoft stays empty and the activation path below runs.
            Using sr As StreamReader = New StreamReader("c:\ObviZo\EFP\serial.dat")
                ' Read the first line of text
                strFirstSoft = sr.ReadLine()
                ' Close the file
                sr.Close()
            End Using
        Catch Exception As Exception
            Exit Try
        End Try

        Try

            Dim frm As New frmSerial
            ' With no stored serial, the machine's activation code is built from the processor ID,
            ' falling back to the C: volume serial when WMI gives no processor ID.
            If Trim(strFirstSoft) = "" Then

                strMehar = Trim(GetProcessorID())
                If Trim(strMehar) = "" Then
                    strMehar = "EFP-VL-" & Trim(GetVolumeSerial())
                Else
                    strMehar = "EFP-PI-" & strMehar
                End If

                ' The activation code goes on frmSerial's label and the prompt text goes through
                ' the shared strMensaje, which has to be set before ShowDialog.
                frm.lblCodigo.Text = strMehar
                strMensaje = "Para utilizar la versión Demo del programa oprimir el botón de ''Demo''. Para obtener el Serial de la Licencia y activar el programa, favor de enviar por correo electrónico el Código de Activación a info@licencias.example.  Recibirá el mismo en o antes de 24 horas.  Si ya tiene el Serial de la Licencia, entrarlo en el blanco correspondiente y presionar el botón de ''Activar''."
                frm.ShowDialog()

            Else

                ' Characters 10 and 11 of the stored serial hold the tag copied by Codificador, so
                ' the machine code is rebuilt from the same source the serial was issued for; a PI
                ' serial on a machine with no processor ID falls back to VL.
                If Mid(strFirstSoft, 10, 2) = "PI" Then
                    strMehar = "EFP-PI-" & Trim(GetProcessorID())
                    If strMehar = "EFP-PI-" Then
                        strMehar = "EFP-VL-" & Trim(GetVolumeSerial())
                    End If
                Else
                    strMehar = "EFP-VL-" & Trim(GetVolumeSerial())
                End If

                ' Codificador's output begins with a date-derived number and a dash. While that
                ' number has eight digits the dash is character 9, so comparing from character 10
                ' ignores the date and matches only the tag and encoded ID, case-insensitively.
                If Mid(UCase(strFirstSoft), 10) <> Mid(UCase(Codificador(strMehar)), 10) Then
                    frm.lblCodigo.Text = strMehar
                    strMensaje = "El número serial de la licencia que aparece registrado no coincide con la computadora que está utilizando. Favor de especificar el número serial correcto o llamar a ObviZo para más información. (Teléfono 555-010-0199)"
                    frm.ShowDialog()
                End If

            End If

        Catch ex As Exception
            ' Any failure while reading hardware IDs or encoding lands here, and the dialog opens
            ' with no activation code on its label.
            Dim frm As New frmSerial
            strMensaje = "Para utilizar la versión Demo del programa oprimir el botón de ''Demo''. Para obtener el Serial de la Licencia y activar el programa, favor de enviar por correo electrónico el Código de Activación a info@licencias.example.  Recibirá el mismo en o antes de 24 horas.  Si ya tiene el Serial de la Licencia, entrarlo en el blanco correspondiente y presionar el botón de ''Activar''."
            frm.ShowDialog()
        End Try

        Try
            ' Reads exactly ten lines; lines past the end of a shorter file come back as Nothing,
            ' and a missing file leaves every entry Nothing.
            Using sr As StreamReader = New StreamReader("c:\ObviZo\EFP\info.txt")
                strArchivo(0) = sr.ReadLine
                strArchivo(1) = sr.ReadLine
                strArchivo(2) = sr.ReadLine
                strArchivo(3) = sr.ReadLine
                strArchivo(4) = sr.ReadLine
                strArchivo(5) = sr.ReadLine
                strArchivo(6) = sr.ReadLine
                strArchivo(7) = sr.ReadLine
                strArchivo(8) = sr.ReadLine
                strArchivo(9) = sr.ReadLine
                sr.Close()
            End Using
        Catch Exception As Exception
            Exit Try
        End Try

        ' Only the tenth line matters; when it is "Contador" the compile button is hidden and the
        ' revision button is relabelled, which switches it to mode "A".
        Select Case strArchivo(9)
            Case "Contador"
                cmdCompilacion.Visible = False
                cmdRevision.Text = "Contador"
        End Select

    End Sub

    Private Sub frmSplash_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        ' These Width, Height and Radius are locals starting at 0 that hide the form's own
        ' properties, so the rounded-rectangle branch is the one taken; the form size comes from
        ' Me.Width and Me.Height.
        Dim RegionPath As GraphicsPath = New GraphicsPath()
        Dim Radius As Integer
        Dim Width As Integer
        Dim Height As Integer

        ' ROUNDED RECTANGLES
        If Width = 0 Then
            If Radius = 0 Then Radius = 40
            Dim x As Integer = Radius
            ' Rounds the corner size down to a multiple of 10, so 45 becomes 40; the default 40 is
            ' kept as it is.
            If x Mod 10 <> 0 Then x -= (x Mod 10)
            Dim ltCorner As Rectangle = New Rectangle(0, Me.Height - x, x, x)
            Dim rtCorner As Rectangle = New Rectangle(Me.Width - x + 1, Me.Height - x, x, x)
            RegionPath.AddArc(0, 0, x, x, 180, 90)
            RegionPath.AddArc(Me.Width - x + 1, 0, x, x, 270, 90)
            ' The middle band starts at half the corner size and is x shorter than the form, so
            ' with x = 40 it covers y 20 to Height - 20 and overlaps the four arcs.
            RegionPath.AddRectangle(New Rectangle(0, CInt(x / 2), Me.Width, Me.Height - x))
            RegionPath.AddArc(ltCorner, -270, 90)
            RegionPath.AddArc(rtCorner, 360, 90)
            BackColor = Color.DarkGray ' you have to set background whatever you want

            ' ELLIPSE
        Else
            If Radius = 0 Then Radius = Me.Width
            If Height = 0 Then Height = Me.Height
            RegionPath.AddEllipse(New Rectangle(0, 0, Radius, Height))
            BackColor = Color.IndianRed
        End If

        ' The window is clipped to the path on every paint, and the path can be disposed once the
        ' Region has been built from it.
        Me.Region = New Region(RegionPath)
        RegionPath.Dispose()

    End Sub

End Class
