''' <summary>
''' Takes a one-time snapshot of a drive's space. The constructor calls GetDiskFreeSpaceEx once, and
''' the read-only properties only return the stored values, so fresh figures need a new instance.
''' Verfuegbar is the space the API reports as available to the caller, Frei is the total free space
''' and Gesamt is the size, all in bytes. Belegt is Gesamt minus Frei, and the two Prozent values
''' are fractions, not percentages: with Gesamt 200 GB and Frei 50 GB, ppFreiProzent is 0.25 and
''' ppBelegtProzent is 0.75.
''' </summary>
Public Class klsSpeicherplatz

    Private mBelegt As ULong
    Private mBelegtProzent As Double
    Private mFrei As ULong
    Private mFreiProzent As Double
    Private mGesamt As ULong
    Private mLaufwerk As String
    Private mVerfuegbar As ULong

    Private Declare Auto Function GetDiskFreeSpaceEx Lib "kernel32.dll" (ByVal Laufwerk As String, ByRef Verfuegbar As ULong, ByRef Gesamt As ULong, ByRef Frei As ULong) As Integer

    Public Sub New(ByVal Laufwerk As String)
        Dim Verfuegbar As ULong
        Dim Gesamt As ULong
        Dim Frei As ULong

        GetDiskFreeSpaceEx(Laufwerk, Verfuegbar, Gesamt, Frei)

        With Me
            mLaufwerk = Laufwerk
            mVerfuegbar = Verfuegbar
            mFrei = Frei
            mGesamt = Gesamt
            mBelegt = (mGesamt - mFrei)
            mFreiProzent = mFrei / mGesamt
            mBelegtProzent = (mBelegt / mGesamt)
        End With

    End Sub

    Public ReadOnly Property ppLaufwerk() As String
        Get
            Return mLaufwerk
        End Get
    End Property

    Public ReadOnly Property ppFrei() As ULong
        Get
            Return mFrei
        End Get
    End Property

    Public ReadOnly Property ppBelegt() As ULong
        Get
            Return mBelegt
        End Get
    End Property

    Public ReadOnly Property ppGesamt() As ULong
        Get
            Return mGesamt
        End Get
    End Property

    Public ReadOnly Property ppVerfuegbar() As ULong
        Get
            Return mVerfuegbar
        End Get
    End Property

    Public ReadOnly Property ppFreiProzent() As Double
        Get
            Return mFreiProzent
        End Get
    End Property

    Public ReadOnly Property ppBelegtProzent() As Double
        Get
            Return mBelegtProzent
        End Get
    End Property
End Class
