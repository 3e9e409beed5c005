' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word), which can't be had here.
' Only the members that the program calls. Making the application visible is how the program
' shows its documents: each open document's text is written, UTF-8, to <Name>.txt in the current
' folder, Name being Documento1, Documento2... counted per Application.
Imports System.Collections.Generic
Imports System.IO

Namespace Microsoft.Office.Interop.Word

    Public Class Application
        Private ReadOnly _Documents As New Documents
        Private _Visible As Boolean

        Public ReadOnly Property Documents() As Documents
            Get
                Return _Documents
            End Get
        End Property

        Public Property Visible() As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                If value Then
                    For Each objDocumento As Document In _Documents.lstDocumentos
                        File.WriteAllText(objDocumento.strNombre & ".txt", objDocumento.Content.Text, New Text.UTF8Encoding(False))
                    Next
                End If
            End Set
        End Property
    End Class

    Public Class Documents
        Friend ReadOnly lstDocumentos As New List(Of Document)

        Public Function Add() As Document
            Dim objDocumento As New Document("Documento" & (lstDocumentos.Count + 1))
            lstDocumentos.Add(objDocumento)
            Return objDocumento
        End Function
    End Class

    Public Class Document
        Friend ReadOnly strNombre As String
        Private ReadOnly _Content As New Range

        Friend Sub New(ByVal strNombre As String)
            Me.strNombre = strNombre
        End Sub

        Public ReadOnly Property Content() As Range
            Get
                Return _Content
            End Get
        End Property
    End Class

    Public Class Range
        Private _Text As String = ""

        Public ReadOnly Property Text() As String
            Get
                Return _Text
            End Get
        End Property

        Public Sub InsertAfter(ByVal Text As String)
            _Text &= Text
        End Sub
    End Class

End Namespace
