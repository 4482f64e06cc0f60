''' <summary>
''' Drives AutoCAD for the batch run: starts it, reaches its automation object and works on one
''' document at a time. The object is used late-bound, as the form uses WScript.Shell.
''' </summary>
Public Class AppManager
    Private tAcad As Object = Nothing
    Private tDocument As Object = Nothing

    ''' <summary>Starts AutoCAD, quitting the one it already holds, so a second call restarts it.</summary>
    Public Sub GetAcad(ByVal tLocation As String, ByVal tArguments As String)
        If tAcad IsNot Nothing Then
            tAcad.Quit()
        End If
        Process.Start(tLocation, tArguments)
        tAcad = CreateObject("AutoCAD.Application")
    End Sub

    Public Sub OpenFile(ByVal tFullPath As String)
        tDocument = tAcad.Documents.Open(tFullPath)
    End Sub

    Public Sub Command(ByVal tText As String)
        tDocument.SendCommand(tText)
    End Sub

    Public Sub SaveFileAs(ByVal tFullPath As String)
        tDocument.SaveAs(tFullPath)
    End Sub

    Public Sub CloseFile()
        tDocument.Close(False)
    End Sub
End Class
