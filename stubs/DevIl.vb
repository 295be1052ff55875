' Stand-in for Tao.DevIl: a binding of the Il members that HD Studio 13 and the Winsar_Pes
' stand-in call, onto DevIL itself (Debian's libdevil1c2, libIL.so.1). The constant values are
' those of DevIL's IL/il.h.
Imports System.Runtime.InteropServices

Namespace Tao.DevIl

    Public NotInheritable Class Il

        Private Const Library As String = "libIL.so.1"

        Public Const IL_PNG As Integer = &H42A
        Public Const IL_DXTC_FORMAT As Integer = &H705
        Public Const IL_DXT5 As Integer = &H70A

        <DllImport(Library)>
        Public Shared Sub ilInit()
        End Sub

        <DllImport(Library)>
        Public Shared Function ilLoadL(ByVal Type As Integer, ByVal Lump As Byte(), ByVal Size As Integer) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function

        <DllImport(Library)>
        Public Shared Function ilSetInteger(ByVal Mode As Integer, ByVal Param As Integer) As Integer
        End Function

        <DllImport(Library, EntryPoint:="ilLoadImage")>
        Private Shared Function ilLoadImageNative(ByVal FileName As String) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function

        <DllImport(Library, EntryPoint:="ilSaveImage")>
        Private Shared Function ilSaveImageNative(ByVal FileName As String) As <MarshalAs(UnmanagedType.U1)> Boolean
        End Function

        ' libIL opens files itself, so it gets the path that the managed file calls would use.
        Public Shared Function ilLoadImage(ByVal FileName As String) As Boolean
            Return ilLoadImageNative(IO.Path.GetFullPath(FileName))
        End Function

        Public Shared Function ilSaveImage(ByVal FileName As String) As Boolean
            Return ilSaveImageNative(IO.Path.GetFullPath(FileName))
        End Function

    End Class

End Namespace
