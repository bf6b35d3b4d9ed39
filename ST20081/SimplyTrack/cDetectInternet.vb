Imports System.Net.NetworkInformation

Namespace SimplyTrack
''' <summary>
''' Tells whether a network connection is up before the quote downloads are tried. It asks .NET
''' whether any network interface other than loopback is up, since the Windows internet library
''' is not to be had here.
''' </summary>
Public Class cDetectInternet
    Public Shared Function DetectInternet() As Boolean
        Return NetworkInterface.GetIsNetworkAvailable()
    End Function
End Class
End Namespace
