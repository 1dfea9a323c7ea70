' Part of the replacement for the LORSAZO application server (the real one can't be had here): the client machines
' and the POS counter registered for each.
Imports System.Runtime.Serialization

''' <summary>A client machine, known by the GUID it keeps in its settings; a POS counter names it by MachineId.</summary>
<DataContract>
Public Class Machine
    <DataMember> Public Property MachineId As Integer
    <DataMember> Public Property MachineGUID As String
End Class

Partial Public Class Service

    ''' <summary>
    ''' The counter whose MachineId is the machine of that GUID, with its location's id and name; a machine that asks
    ''' for the first time is recorded under a new id. Nothing when no counter is registered for the machine.
    ''' </summary>
    Public Function POSCounterRowByMachineGUID(MachineGUID As String) As POS.POSCounter Implements ISCOBALService.POSCounterRowByMachineGUID
        Dim m = Store.List(Of Machine)(Function(x) x.MachineGUID = MachineGUID).FirstOrDefault()
        If m Is Nothing Then
            Store.Save(New Machine With {.MachineGUID = MachineGUID})
            Return Nothing
        End If
        For Each loc As POS.POSLocation In Store.List(Of POS.POSLocation)()
            Dim c = loc.POSCounters.FirstOrDefault(Function(x) x.MachineId = m.MachineId AndAlso Not x.IsDeleted)
            If c IsNot Nothing Then
                c.POSId = loc.POSId
                c.POSName = loc.POSName
                Return c
            End If
        Next
        Return Nothing
    End Function

End Class
