''' <summary>
''' The journal's start: the CAD system calls Main with the user's selection already made.
''' </summary>
Module Module1
    Public csvDataList As New List(Of String)
    Public selectedBody As NXOpen.Body

    Sub Main()
        Dim theSelection As NXOpen.Selection = NXOpen.UI.GetUI().SelectionManager
        If theSelection.GetNumSelectedObjects() > 0 Then
            selectedBody = theSelection.GetSelectedTaggedObject(0)
        Else
            selectedBody = Nothing
        End If

        Dim theDialog As New Dialog1()
        theDialog.ShowDialog()
    End Sub
End Module
