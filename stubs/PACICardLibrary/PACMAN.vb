' Stand-in for the PACI civil-ID card reader library: no card reader is attached to this machine, so it
' lists no readers, raises no card events and reads no data.
Namespace PACICardLibrary
    Public Class PACMAN
        Public Event CardConnectionEvent(ReaderIndex As Integer)
        Public Event CardDisconnectionEvent(ReaderIndex As Integer)
        Public Event ReadersEvent()

        Public Function GetReaders(Refresh As Boolean) As String()
            Return Nothing
        End Function

        Public Function GetSpecificData(ReaderIndex As Integer, Field As String) As String
            Throw New InvalidOperationException("No card reader is attached.")
        End Function

        Public Function Civil_ID(ReaderIndex As Integer) As String
            Throw New InvalidOperationException("No card reader is attached.")
        End Function
    End Class
End Namespace
