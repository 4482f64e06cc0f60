' Stand-in for the Windows Script Host shell object (ProgId "WScript.Shell"), which has no COM here.
' It holds only CreateShortcut, and a shortcut reads TargetPath and Arguments from the .lnk file in
' the Shell Link binary format.

<Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(PathLink As String) As WshShortcut
        Return New WshShortcut(File.ReadAllBytes(PathLink))
    End Function
End Class

Public Class WshShortcut
    Public ReadOnly Property TargetPath As String = ""
    Public ReadOnly Property Arguments As String = ""

    Friend Sub New(link As Byte())
        Dim flags = BitConverter.ToInt32(link, &H14)
        Dim position = &H4C
        If (flags And &H1) <> 0 Then
            position += 2 + BitConverter.ToUInt16(link, position)
        End If
        If (flags And &H2) <> 0 Then
            Dim basePath = position + BitConverter.ToInt32(link, position + &H10)
            TargetPath = Encoding.Default.GetString(link, basePath, Array.IndexOf(link, CByte(0), basePath) - basePath)
            position += BitConverter.ToInt32(link, position)
        End If
        Dim characterSize = If((flags And &H80) <> 0, 2, 1)
        For Each stringFlag In {&H4, &H8, &H10, &H20}
            If (flags And stringFlag) <> 0 Then
                Dim length = BitConverter.ToUInt16(link, position) * characterSize
                Dim value = If(characterSize = 2, Encoding.Unicode, Encoding.Default).GetString(link, position + 2, length)
                If stringFlag = &H20 Then Arguments = value
                position += 2 + length
            End If
        Next
    End Sub
End Class
