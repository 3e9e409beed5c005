Imports System.IO

Public Class frmDataPath
    ''' <summary>
    ''' Holds the first ten lines of info.txt as read on load, so that saving can write them back
    ''' unchanged; only the eleventh line is edited on this form.
    ''' </summary>
    Dim line(9) As String

    Private Sub frmDataPath_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the file is missing or unreadable, the error is ignored, leaving the stored lines as
        ' Nothing and the path box empty.
        Try

            Using sr As StreamReader = New StreamReader("c:\ObviZo\EFP\info.txt")
                line(0) = sr.ReadLine
                line(1) = sr.ReadLine
                line(2) = sr.ReadLine
                line(3) = sr.ReadLine
                line(4) = sr.ReadLine
                line(5) = sr.ReadLine
                line(6) = sr.ReadLine
                line(7) = sr.ReadLine
                line(8) = sr.ReadLine
                line(9) = sr.ReadLine
                ' The eleventh line is the data path, shown for editing.
                txtPath.Text = sr.ReadLine
                sr.Close()
            End Using

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdDialog_Click(sender As Object, e As EventArgs) Handles cmdDialog.Click
        diaDataPath.ShowNewFolderButton = True
        ' Only an OK result replaces the path; cancelling keeps the current text.
        If diaDataPath.ShowDialog() = DialogResult.OK Then txtPath.Text = diaDataPath.SelectedPath
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        If strVersion = "Demo" Then
            MsgBox("El Demo no permite cambiar el directorio por defecto ('data path').", MsgBoxStyle.Information, "Demo")
        Else
            ' Rewrites the whole file: the ten stored lines in their original order, then the
            ' path, so the path stays where Load reads it.
            Using sw As StreamWriter = New StreamWriter("c:\ObviZo\EFP\info.txt")
                sw.WriteLine(line(0))
                sw.WriteLine(line(1))
                sw.WriteLine(line(2))
                sw.WriteLine(line(3))
                sw.WriteLine(line(4))
                sw.WriteLine(line(5))
                sw.WriteLine(line(6))
                sw.WriteLine(line(7))
                sw.WriteLine(line(8))
                sw.WriteLine(line(9))
                sw.WriteLine(txtPath.Text)
                sw.Close()
            End Using
        End If

        ' Runs in both branches, so the Demo message also closes the form.
        Me.Close()

    End Sub
End Class
