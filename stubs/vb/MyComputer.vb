' Stand-in for one member of Mono's Visual Basic run-time library that fails here:
' My.Computer.FileSystem.DeleteFile(Datei, UIOption, RecycleOption) throws
' DirectoryNotFoundException for every file under Mono (its FileSystemProxy calls DeleteDirectory).
' Under Mono, My.Computer.FileSystem is this proxy, and DeleteFile goes through the shared
' Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile, which works; every other member, and every
' call elsewhere, goes to the framework's own FileSystemProxy.
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer

        Private m_Dateisystem As DateisystemProxy

        Public Shadows ReadOnly Property FileSystem() As DateisystemProxy
            Get
                If m_Dateisystem Is Nothing Then m_Dateisystem = New DateisystemProxy(MyBase.FileSystem)
                Return m_Dateisystem
            End Get
        End Property

    End Class

    Friend Class DateisystemProxy

        Private Shared ReadOnly m_Mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        Private ReadOnly m_Basis As Microsoft.VisualBasic.MyServices.FileSystemProxy

        Friend Sub New(ByVal Basis As Microsoft.VisualBasic.MyServices.FileSystemProxy)
            m_Basis = Basis
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption)
            If m_Mono Then
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
            Else
                m_Basis.DeleteFile(file, showUI, recycle)
            End If
        End Sub

        Public Sub DeleteDirectory(ByVal directory As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption)
            m_Basis.DeleteDirectory(directory, showUI, recycle)
        End Sub

        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return m_Basis.DirectoryExists(directory)
        End Function

        Public Function FileExists(ByVal file As String) As Boolean
            Return m_Basis.FileExists(file)
        End Function

        Public Sub MoveFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            m_Basis.MoveFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public ReadOnly Property SpecialDirectories() As Microsoft.VisualBasic.MyServices.SpecialDirectoriesProxy
            Get
                Return m_Basis.SpecialDirectories
            End Get
        End Property

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
            m_Basis.WriteAllText(file, text, append)
        End Sub

    End Class

End Namespace
