' Saves and loads klsFindeOptionen the same way klsFensterPositionIO handles window data: UTF-16
' XML at Globales.Datei_FindeOptionen, exceptions logged, and load results 1 for read, 2 for no
' file and 3 for error.
Imports System.IO
Imports System.Xml.Serialization

Public Class klsFindeOptionenIO

    Function f_speichern(ByVal FindeOptionen As klsFindeOptionen) As Boolean

        Try
            Dim Dateiname As String = nmsGlobales.Globales.Datei_FindeOptionen & "~"
            Using writer As New System.IO.StreamWriter(Dateiname, False, System.Text.Encoding.Unicode)
                Dim x As New XmlSerializer(GetType(klsFindeOptionen))
                x.Serialize(writer, FindeOptionen)
            End Using

            ' The target is overwritten only after the temporary ~ file is complete, so a failed
            ' save leaves the old settings intact.
            My.Computer.FileSystem.MoveFile(Dateiname, nmsGlobales.Globales.Datei_FindeOptionen, True)

            f_speichern = IO.File.Exists(nmsGlobales.Globales.Datei_FindeOptionen)

        Catch ex As Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            f_speichern = False
        End Try

    End Function

    Function f_abrufen(ByRef FindeOptionen As klsFindeOptionen) As Integer
        Try
            If IO.File.Exists(nmsGlobales.Globales.Datei_FindeOptionen) Then

                Using reader As New System.IO.FileStream(nmsGlobales.Globales.Datei_FindeOptionen, FileMode.Open, FileAccess.Read, FileShare.Read)
                    Dim x As New XmlSerializer(GetType(klsFindeOptionen))
                    ' XmlSerializer builds a new object here, so Suchbegriffe holds exactly the
                    ' stored terms. The caller's object is replaced only on success.
                    FindeOptionen = CType(x.Deserialize(reader), klsFindeOptionen)

                End Using

                f_abrufen = 1
            Else
                f_abrufen = 2
            End If
        Catch ex As Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            f_abrufen = 3
        End Try
    End Function

End Class
