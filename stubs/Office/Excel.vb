' Stand-in for Microsoft Excel (Microsoft.Office.Interop.Excel), which can't be had here.
' Only the members that the program calls. A new workbook is a copy of its template; making the
' application visible writes each new workbook into the current folder, named as Excel names it
' (cuestionario1.xlsx for the template cuestionario.xlsx).
Imports System.Collections.Generic
Imports System.IO

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly _Workbooks As New Workbooks
        Private _Visible As Boolean

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return _Workbooks
            End Get
        End Property

        Public ReadOnly Property Application() As Application
            Get
                Return Me
            End Get
        End Property

        Public Property Visible() As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                If value Then _Workbooks.Escribir()
            End Set
        End Property
    End Class

    Public Class Workbooks
        Private ReadOnly lstNombres As New List(Of String)
        Private ReadOnly lstDatos As New List(Of Byte())
        Private ReadOnly lstEscritos As New List(Of Boolean)

        ' Fails, as Excel does, when the template is missing: the file is read through a stream.
        Public Function Add(ByVal Template As Object) As Object
            Dim bytDatos() As Byte
            Using fs As New FileStream(CStr(Template), FileMode.Open, FileAccess.Read)
                ReDim bytDatos(CInt(fs.Length) - 1)
                fs.Read(bytDatos, 0, bytDatos.Length)
            End Using
            Dim strArchivo As String = Path.GetFileName(Replace(CStr(Template), "\", "/"))
            Dim strBase As String = Path.GetFileNameWithoutExtension(strArchivo)
            Dim intNum As Integer = 1
            For Each strNombre As String In lstNombres
                If Path.GetFileNameWithoutExtension(strNombre).StartsWith(strBase) Then intNum += 1
            Next
            lstNombres.Add(strBase & intNum & Path.GetExtension(strArchivo))
            lstDatos.Add(bytDatos)
            lstEscritos.Add(False)
            Return lstNombres(lstNombres.Count - 1)
        End Function

        Friend Sub Escribir()
            For intX As Integer = 0 To lstNombres.Count - 1
                If Not lstEscritos(intX) Then
                    File.WriteAllBytes(lstNombres(intX), lstDatos(intX))
                    lstEscritos(intX) = True
                End If
            Next
        End Sub
    End Class

End Namespace
