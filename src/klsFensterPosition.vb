' Plain record of a window's size, position and state, saved and loaded as XML by
' klsFensterPositionIO.
Imports System.Windows.Forms
Imports System.Xml.Serialization

Public Class klsFensterPosition
    Public Breite As Integer = 0
    Public Hoehe As Integer = 0
    Public Maximiert As Boolean = False
    Public Zustand As FormWindowState = FormWindowState.Normal
    Public PosX As Integer = 0
    Public PosY As Integer = 0

End Class
