' Stand-in for AutoCAD, a CAD system that is not rebuilt here. acad.exe only gives the batch run a
' program to start and ends at once; the automation object below answers
' CreateObject("AutoCAD.Application") with just the members the run calls. A document holds the
' opened file's content and the commands it is sent, and SaveAs writes both: the content, then
' each command on a line of its own.

Module Program
    Sub Main()
    End Sub
End Module

<Runtime.InteropServices.ProgId("AutoCAD.Application")>
Public Class AcadApplication
    Public ReadOnly Property Documents As New AcadDocuments

    Public Sub Quit()
        Documents.HasQuit = True
    End Sub
End Class

Public Class AcadDocuments
    Friend HasQuit As Boolean

    Public Function Open(Name As String) As AcadDocument
        If HasQuit Then Throw New InvalidOperationException("AutoCAD has quit.")
        Return New AcadDocument(File.ReadAllBytes(Name))
    End Function
End Class

Public Class AcadDocument
    Private tContent As Byte()
    Private ReadOnly tCommands As New List(Of String)

    Friend Sub New(content As Byte())
        tContent = content
    End Sub

    Public Sub SendCommand(Command As String)
        EnsureOpen()
        tCommands.Add(Command)
    End Sub

    Public Sub SaveAs(FullFileName As String)
        EnsureOpen()
        Using output = File.Create(FullFileName)
            output.Write(tContent, 0, tContent.Length)
            Dim commands = Text.Encoding.UTF8.GetBytes(String.Concat(tCommands.ConvertAll(Function(c) c & vbLf)))
            output.Write(commands, 0, commands.Length)
        End Using
    End Sub

    ''' <summary>Ends the document without saving it, the only way the run closes one.</summary>
    Public Sub Close(SaveChanges As Boolean)
        tContent = Nothing
    End Sub

    Private Sub EnsureOpen()
        If tContent Is Nothing Then Throw New InvalidOperationException("The document is closed.")
    End Sub
End Class
