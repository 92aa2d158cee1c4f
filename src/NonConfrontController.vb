''' <summary>
''' Hooks a view to this controller, fills it with the starting text, and on Submit raises OnSubmit
''' with the view's current text before closing it.
''' </summary>
Public Class NonConfrontController
    ReadOnly _view As INonConfront

    Public Delegate Sub OnSubmitEventHandler(result As String)
    Public Event OnSubmit As OnSubmitEventHandler

    Sub New(view As INonConfront, nonConfront As String)
        _view = view
        _view.SetController(Me)
        _view.NonConfront = nonConfront
    End Sub

    Friend Sub Submit()
        ' Handlers run before Close, so they get the edited text while the view is still open.
        RaiseEvent OnSubmit(_view.NonConfront)
        _view.Close()
    End Sub
End Class
