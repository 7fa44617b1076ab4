<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the forms as a user would: their events, and the modal windows they open.</summary>
Module Ui

    ''' <summary>
    ''' Runs the action and returns the text of each modal window it opens, in order: a message
    ''' box's message, else the window's caption. Each window is closed, or first handed to answer.
    ''' </summary>
    Function ModalTexts(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not window.Modal OrElse Not window.Visible Then Continue For
                                       If handled.Add(window) Then
                                           Dim message As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           texts.Add(If(message Is Nothing, window.Text, CStr(message.GetValue(window))))
                                           If answer IsNot Nothing AndAlso message Is Nothing Then answer(window) : Continue For
                                       End If
                                       window.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Raises a protected or private On... event method, as the control does itself.</summary>
    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

End Module

''' <summary>Each test gets a new form, shown as the program shows it, and disposed after it.</summary>
Public MustInherit Class FormTests(Of T As {Form, New})
    Implements IDisposable

    Protected ReadOnly form As New T()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

End Class
