''' <summary>
''' Opens a Google Maps page for a location by starting the built URL as a process, either from a
''' punch record fetched by id through the WCF service or from coordinates given directly; both
''' paths build the link through GetGoogleMapLink.
''' </summary>
Public Class GoogleMapHelper
    Public Shared Sub OpenGoogleMaps(PunchId As Integer)
        Dim punch As Model.HR.Punch = Nothing

        Using wcf As New WCFReference.WCFServiceProvider
            punch = wcf.channel.PunchRow(PunchId)
        End Using

        ' Nothing opens when either coordinate is exactly 0.
        If punch.Latitude <> 0 AndAlso punch.Longitude <> 0 Then
            ' Punch lookups always use zoom 18 and the road map.
            System.Diagnostics.Process.Start(GetGoogleMapLink(punch.Latitude, punch.Longitude, 18, "roadmap"))
        End If
    End Sub

    Public Shared Sub OpenGoogleMaps(Latitude As Double, Longitude As Double, ZoomLevel As Integer, MapType As String)
        ' This overload has no zero-coordinate check, so 0,0 still opens.
        System.Diagnostics.Process.Start(GetGoogleMapLink(Latitude, Longitude, ZoomLevel, MapType))
    End Sub

    Private Shared Function GetGoogleMapLink(Latitude As Double, Longitude As Double, ZoomLevel As Integer, MapType As String) As String
        ' For example, zoom 18 at 40.5, -3.7 gives the query z=18&t=m&q=40.5,-3.7.
        Dim mapCode As String = "m"
        If String.Equals(MapType, "satellite", StringComparison.OrdinalIgnoreCase) Then mapCode = "k"
        If String.Equals(MapType, "hybrid", StringComparison.OrdinalIgnoreCase) Then mapCode = "h"
        ' Invariant culture keeps 40.5 from becoming 40,5, which would break the comma-separated q
        ' pair.
        Return String.Format(System.Globalization.CultureInfo.InvariantCulture, "http://maps.google.com/maps?z={0}&t={1}&q={2},{3}", ZoomLevel, mapCode, Latitude, Longitude)
    End Function
End Class
