' Stands in for the CAD system's part: loads a journal DLL, preselects a body, runs the journal's
' Main as the CAD system does, then prints the body's attributes as "title = value".
' Usage: NXHost.exe JOURNAL.dll [--no-selection]

Module NXHost
    <STAThread>
    Sub Main(args() As String)
        Dim theBody As New NXOpen.Body()
        If Not args.Contains("--no-selection") Then
            NXOpen.UI.GetUI().SelectionManager.Preselect(theBody)
        End If

        Dim journal As Assembly = Assembly.LoadFrom(args(0))
        Dim journalMain As MethodInfo = journal.GetTypes().
            Select(Function(t) t.GetMethod("Main", BindingFlags.Public Or BindingFlags.Static, Nothing, Type.EmptyTypes, Nothing)).
            First(Function(m) m IsNot Nothing)
        journalMain.Invoke(Nothing, Nothing)

        For Each attribute In theBody.Attributes
            Console.WriteLine(attribute.Key & " = " & attribute.Value)
        Next
    End Sub
End Module
