Imports System.Reflection

' Raises a control's event as the user's action does, through its On<Event> method, so that a
' handler runs on a form that is created but not shown (PerformClick needs a shown form).
Friend Module Events
    Public Sub Raise(ByVal target As Object, ByVal eventName As String, Optional ByVal e As EventArgs = Nothing)
        If e Is Nothing Then e = EventArgs.Empty
        Dim method As MethodInfo = target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing)
        method.Invoke(target, {e})
    End Sub
End Module
