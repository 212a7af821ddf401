Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

End Class
