' Stand-in for the PACI civil-ID card reader library (a device that can't be had here): one reader, whose card is the
' plain file CivilIdCard.txt in the working folder, a line per field of the card (CIVIL-NO=..., CARD-SERIAL-NO=...,
' English_Name_Full=..., Arabic_Name_Full=..., BIRTH-DATE=..., CARD-EXPIRY-DATE=..., APPLICATION-VERSION=...). No file
' means no card in the reader. The reader looks for the card whenever it is asked for its readers or a civil ID: a card
' file that has come raises CardConnectionEvent, one that has gone CardDisconnectionEvent.
Namespace PACICardLibrary
    Public Class PACMAN
        Public Const CardFile As String = "CivilIdCard.txt"
        Private _cardIn As Boolean

        Public Event CardConnectionEvent(ReaderIndex As Integer)
        Public Event CardDisconnectionEvent(ReaderIndex As Integer)
        Public Event ReadersEvent()

        Public Function GetReaders(Refresh As Boolean) As String()
            LookForCard()
            Return {"PACI card reader"}
        End Function

        ''' <summary>A field of the card in the reader (empty when the card lacks it).</summary>
        Public Function GetSpecificData(ReaderIndex As Integer, Field As String) As String
            If Not IO.File.Exists(CardFile) Then Throw New InvalidOperationException("No card in the reader.")
            For Each line In IO.File.ReadAllLines(CardFile)
                Dim i = line.IndexOf("="c)
                If i > 0 AndAlso String.Equals(line.Substring(0, i).Trim(), Field, StringComparison.OrdinalIgnoreCase) Then Return line.Substring(i + 1).Trim()
            Next
            Return ""
        End Function

        Public Function Civil_ID(ReaderIndex As Integer) As String
            LookForCard()
            Return GetSpecificData(ReaderIndex, "CIVIL-NO")
        End Function

        Private Sub LookForCard()
            If IO.File.Exists(CardFile) = _cardIn Then Return
            _cardIn = Not _cardIn
            If _cardIn Then RaiseEvent CardConnectionEvent(0) Else RaiseEvent CardDisconnectionEvent(0)
        End Sub
    End Class
End Namespace
