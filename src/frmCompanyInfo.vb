' Lets the user edit company details stored as one line per field in a text file at a fixed path.
' Load reads the lines into the fields in exactly the order Save writes them, so both lists must
' change together. The tenth line holds the role, which picks the option button and the name
' label. strPath is only read back from the file and written out unchanged.
Imports System.IO
Public Class frmCompanyInfo
    Private strPath As String
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Using sw As New StreamWriter("c:\ObviZo\EFP\info.txt")
            sw.WriteLine(info_co.Text)
            sw.WriteLine(info_dir1.Text)
            sw.WriteLine(info_dir2.Text)
            sw.WriteLine(info_ciudad.Text)
            sw.WriteLine(info_pais.Text)
            sw.WriteLine(info_zip.Text)
            sw.WriteLine(info_tel.Text)
            sw.WriteLine(info_fax.Text)
            sw.WriteLine(info_lic.Text)
            ' Any role other than "Contador" is stored as "CPA", matching how Load reads it back.
            If optContador.Checked Then
                sw.WriteLine("Contador")
            Else
                sw.WriteLine("CPA")
            End If
            ' If loading failed, strPath is still Nothing and an empty line is written here.
            sw.WriteLine(strPath)
            sw.Close()
        End Using

        Me.Close()
    End Sub

    Private Sub frmCompanyInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A missing or unreadable file leaves the fields as designed. A short file makes ReadLine
        ' return Nothing, which leaves those fields empty and selects CPA.
        Try
            Using sr As New StreamReader("c:\ObviZo\EFP\info.txt")

                info_co.Text = sr.ReadLine
                info_dir1.Text = sr.ReadLine
                info_dir2.Text = sr.ReadLine
                info_ciudad.Text = sr.ReadLine
                info_pais.Text = sr.ReadLine
                info_zip.Text = sr.ReadLine
                info_tel.Text = sr.ReadLine
                info_fax.Text = sr.ReadLine
                info_lic.Text = sr.ReadLine
                If sr.ReadLine = "Contador" Then
                    optContador.Checked = True
                    lblNombre.Text = "Nombre del Contador:"
                Else
                    optCPA.Checked = True
                    lblNombre.Text = "Nombre de Compañía:"
                End If
                strPath = sr.ReadLine
                sr.Close()
            End Using

        Catch ex As Exception

        End Try

        ' The Demo version disables the text fields, but the role options and Save stay usable.
        If proc_generales.strVersion = "Demo" Then
            info_co.Enabled = False
            info_dir1.Enabled = False
            info_dir2.Enabled = False
            info_tel.Enabled = False
            info_fax.Enabled = False
            info_lic.Enabled = False
            info_ciudad.Enabled = False
            info_pais.Enabled = False
            info_zip.Enabled = False
        End If
    End Sub

    Private Sub optContador_CheckedChanged(sender As Object, e As EventArgs) Handles optContador.CheckedChanged
        ' Only the button that has just become checked updates the label, so the event on the
        ' other button is ignored.
        If optContador.Checked Then
            lblNombre.Text = "Nombre del Contador:"
        End If
    End Sub

    Private Sub optCPA_CheckedChanged(sender As Object, e As EventArgs) Handles optCPA.CheckedChanged
        If optCPA.Checked Then
            lblNombre.Text = "Nombre de Compañía:"
        End If
    End Sub

    Private Sub Demo()

    End Sub
End Class
