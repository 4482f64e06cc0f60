Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens the form the way the program's start does, and reaches what a test must see or stand in for.</summary>
Friend Module FormHelper
    Private Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance

    Friend Function OpenForm() As BulkFileEditing
        ' A form that a failed test left open is disposed, so that each test gets a new one.
        Global.CalbeMex.My.MyProject.Forms.BulkFileEditing = Nothing
        Dim app As New Global.CalbeMex.My.MyApplication
        GetType(Global.CalbeMex.My.MyApplication).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form = CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app), BulkFileEditing)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Raises an event of a control as Windows Forms does, through its On... method.</summary>
    Friend Sub Raise(control As Control, eventName As String, args As EventArgs)
        GetType(Control).GetMethod("On" & eventName, Hidden).Invoke(control, {args})
    End Sub

    Friend Function GetField(form As BulkFileEditing, name As String) As Object
        Return GetType(BulkFileEditing).GetField(name, Hidden).GetValue(form)
    End Function

    Friend Sub SetField(form As BulkFileEditing, name As String, value As Object)
        GetType(BulkFileEditing).GetField(name, Hidden).SetValue(form, value)
    End Sub

    Friend Sub PumpWhile(condition As Func(Of Boolean), Optional seconds As Integer = 60)
        Dim deadline = Date.Now.AddSeconds(seconds)
        While condition() AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Friend Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "calbemex-" & Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
