' Stand-in for the COM class Scripting.FileSystemObject, found by CreateObject through its ProgId:
' OpenTextFile reads the real file line by line.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function OpenTextFile(fileName As String, Optional iomode As Integer = 1, Optional create As Boolean = False) As TextStream
            Return New TextStream(New StreamReader(fileName))
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly lecteur As StreamReader

        Friend Sub New(lecteur As StreamReader)
            Me.lecteur = lecteur
        End Sub

        Public ReadOnly Property AtEndOfStream As Boolean
            Get
                Return lecteur.Peek() < 0
            End Get
        End Property

        Public Function ReadLine() As String
            Return lecteur.ReadLine()
        End Function

        Public Sub Close()
            lecteur.Close()
        End Sub
    End Class

End Namespace
