' Stand-in for the Tao.DevIl binding: the members the program calls, bound to Debian's DevIL
' (package libdevil1c2).
Imports System.Runtime.InteropServices

Namespace Tao.DevIl
    Public NotInheritable Class Il
        ''' <summary>
        ''' Tao's own binding names DevIL.dll here, where this stub loads the Linux shared object;
        ''' ILU below likewise uses libILU.so.1 instead.
        ''' </summary>
        Private Const Library As String = "libIL.so.1"
        Public Const IL_PNG As Integer = &H42A
        Public Const IL_DXTC_FORMAT As Integer = &H705
        Public Const IL_DXT1 As Integer = &H706
        Public Const IL_DXT5 As Integer = &H70A

        <DllImport(Library)>
        Public Shared Sub ilInit()
        End Sub

        <DllImport(Library)>
        Public Shared Function ilLoadL(ByVal Type As Integer, ByVal Lump As Byte(), ByVal Size As Integer) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function

        <DllImport(Library)>
        Public Shared Sub ilSetInteger(ByVal Mode As Integer, ByVal Param As Integer)
        End Sub

        <DllImport(Library, CharSet:=CharSet.Ansi)>
        Public Shared Function ilSaveImage(ByVal FileName As String) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function
    End Class

    Public NotInheritable Class Ilu
        <DllImport("libILU.so.1")>
        Public Shared Function iluBuildMipmaps() As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function
    End Class
End Namespace
