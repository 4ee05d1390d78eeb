' Stand-in for the Galteto_Pes library (a separate DLL not to be had here): packs an unpacked
' game file the way WinsarPes does.
Namespace Galteto_Pes
    Public Class GaltetoPes
        ''' <summary>Writes Path & ".zlib" in the game's packed format.</summary>
        Public Sub Galteto_Pack(ByVal Path As String)
            Call New Winsar_Pes.WinsarPes().Winsar_Pack(Path)
        End Sub
    End Class
End Namespace
