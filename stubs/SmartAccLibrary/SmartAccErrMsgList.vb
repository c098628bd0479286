' Stand-in for the maker's SmartAccLibrary (not available here): the list of error messages that
' the program's jobs collect and show.
Namespace SmartAccLibrary
    Public Class SmartAccErrMsgList
        Private ReadOnly FMessages As New List(Of String)

        Public Sub Add(ByVal message As String)
            FMessages.Add(message)
        End Sub

        Public Sub Clear()
            FMessages.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return FMessages.Count
            End Get
        End Property

        ''' <summary>The messages, one a line.</summary>
        Public ReadOnly Property Text As String
            Get
                Return String.Join(Environment.NewLine, FMessages)
            End Get
        End Property
    End Class
End Namespace
