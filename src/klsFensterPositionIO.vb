' Saves and loads a klsFensterPosition as UTF-16 XML at Globales.Datei_FensterPosition. Both
' methods log exceptions instead of throwing them. Loading returns 1 when the file was read, 2
' when no file exists and 3 on error.
Imports System.IO
Imports System.Xml.Serialization

Public Class klsFensterPositionIO

    Function f_FensterPositionSpeichern(ByVal Eins As klsFensterPosition) As Boolean
        Try
            ' The XML is first written to a copy ending in ~ and then moved over the target, so
            ' the previous file stays whole if serializing fails.
            Dim Dateiname As String = nmsGlobales.Globales.Datei_FensterPosition & "~"
            Using writer As New System.IO.StreamWriter(Dateiname, False, System.Text.Encoding.Unicode)
                Dim x As New XmlSerializer(GetType(klsFensterPosition))
                x.Serialize(writer, Eins)
            End Using

            My.Computer.FileSystem.MoveFile(Dateiname, nmsGlobales.Globales.Datei_FensterPosition, True)

            f_FensterPositionSpeichern = IO.File.Exists(nmsGlobales.Globales.Datei_FensterPosition)

        Catch ex As Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            f_FensterPositionSpeichern = False
        End Try
    End Function

    Function f_FensterPositionAbrufen(ByRef Eins As klsFensterPosition) As Integer
        Try
            If IO.File.Exists(nmsGlobales.Globales.Datei_FensterPosition) Then

                Using reader As New System.IO.FileStream(nmsGlobales.Globales.Datei_FensterPosition, FileMode.Open, FileAccess.Read, FileShare.Read)
                    Dim x As New XmlSerializer(GetType(klsFensterPosition))
                    ' Eins is replaced only after a successful read; on results 2 and 3 the
                    ' caller's object stays as it was.
                    Eins = CType(x.Deserialize(reader), klsFensterPosition)

                End Using

                f_FensterPositionAbrufen = 1
            Else
                f_FensterPositionAbrufen = 2
            End If
        Catch ex As Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            f_FensterPositionAbrufen = 3
        End Try
    End Function
End Class
