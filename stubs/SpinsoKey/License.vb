' Stand-in for the SpinsoKey licensing library, which can't be had here: only the members the program
' calls. It never grants a licence: LoadValues finds no licence record, so every value says "no licence".
Namespace SpinsoKey

    Public Class License

        Public Enum edbtype
            SQLServer
            Access
        End Enum

        Public Sub New(ByVal ServerName As String, ByVal DatabaseName As String, ByVal UserID As String,
                       ByVal Password As String, ByVal DBType As edbtype, ByVal ProductKey As String)
        End Sub

        ''' <summary>Looks for the licence record; there is none, so LicenseType stays empty.</summary>
        Public Sub LoadValues()
        End Sub

        Public ReadOnly Property LicenseType() As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property NoOfUsers() As Long
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property ExpiryDate() As Date
            Get
                Return Date.MinValue
            End Get
        End Property

        Public ReadOnly Property ProID() As String
            Get
                Return ""
            End Get
        End Property

        Public Function GetExpiryDays() As Long
            Return 0
        End Function

        ''' <summary>
        ''' Checks a licence key against the licence records and registers it when one matches; there
        ''' are none, so every key is refused.
        ''' </summary>
        Public Function Activate(ByVal LicenseKey As String) As Boolean
            Return False
        End Function

        ''' <summary>A new unique id for this sign-in.</summary>
        Public Function GetSessionID() As String
            Return Guid.NewGuid().ToString()
        End Function

    End Class

End Namespace
