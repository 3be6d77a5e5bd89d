' Stand-in for the COM class Scripting.FileSystemObject (with its File and TextStream objects): the members FrmPrincipale and FrmAdminBDD call, on real files relative to the current directory.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Scripting

    <ComVisible(True), ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ' IOMode 1 = ForReading, le seul mode utilisé ; le fichier doit exister.
        Public Function OpenTextFile(ByVal FileName As String, Optional ByVal IOMode As Integer = 1, Optional ByVal Create As Boolean = False) As TextStream
            Return New TextStream(New StreamReader(FileName))
        End Function

        ' Overwrite = False : échoue si le fichier existe déjà.
        Public Function CreateTextFile(ByVal FileName As String, Optional ByVal Overwrite As Boolean = True, Optional ByVal Unicode As Boolean = False) As TextStream
            Return New TextStream(New StreamWriter(New FileStream(FileName, If(Overwrite, FileMode.Create, FileMode.CreateNew))))
        End Function

        ' Échoue si le fichier n'existe pas.
        Public Function GetFile(ByVal FilePath As String) As File
            If Not System.IO.File.Exists(FilePath) Then Throw New FileNotFoundException("File not found", FilePath)
            Return New File(FilePath)
        End Function

    End Class

    Public Class File

        Private Chemin As String

        Friend Sub New(ByVal strChemin As String)
            Chemin = strChemin
        End Sub

        Public Sub Delete()
            System.IO.File.Delete(Chemin)
        End Sub

        ' Échoue si la destination existe.
        Public Sub Move(ByVal Destination As String)
            System.IO.File.Move(Chemin, Destination)
            Chemin = Destination
        End Sub

    End Class

    Public Class TextStream

        Private Lecteur As StreamReader
        Private Ecrivain As StreamWriter

        Friend Sub New(ByVal oLecteur As StreamReader)
            Lecteur = oLecteur
        End Sub

        Friend Sub New(ByVal oEcrivain As StreamWriter)
            Ecrivain = oEcrivain
        End Sub

        Public ReadOnly Property AtEndOfStream As Boolean
            Get
                Return Lecteur.EndOfStream
            End Get
        End Property

        Public Function ReadLine() As String
            Return Lecteur.ReadLine()
        End Function

        Public Sub Write(ByVal Text As String)
            Ecrivain.Write(Text)
        End Sub

        Public Sub Close()
            If Lecteur IsNot Nothing Then Lecteur.Close()
            If Ecrivain IsNot Nothing Then Ecrivain.Close()
        End Sub

    End Class

End Namespace
