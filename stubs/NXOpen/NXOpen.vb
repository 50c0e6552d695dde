' Stands in for the CAD system's NXOpen API: only what the journal and the host stand-in call.

Public Class UI
    Private Shared ReadOnly theUI As New UI()

    Public ReadOnly Property SelectionManager As New Selection()

    Public Shared Function GetUI() As UI
        Return theUI
    End Function
End Class

Public Class Selection
    Private ReadOnly selected As New List(Of TaggedObject)()

    ''' <summary>The host's part: makes these objects the selection (none clears it).</summary>
    Public Sub Preselect(ParamArray objects() As TaggedObject)
        selected.Clear()
        selected.AddRange(objects)
    End Sub

    Public Function GetNumSelectedObjects() As Integer
        Return selected.Count
    End Function

    Public Function GetSelectedTaggedObject(index As Integer) As TaggedObject
        Return selected(index)
    End Function
End Class

Public Class TaggedObject
End Class

Public Class NXObject
    Inherits TaggedObject

    ''' <summary>The stored attributes, title to value, in the order they were first set.</summary>
    Public ReadOnly Property Attributes As New Dictionary(Of String, String)()

    Public Sub SetAttribute(title As String, value As String)
        Attributes(title) = value
    End Sub
End Class

Public Class Body
    Inherits NXObject
End Class
