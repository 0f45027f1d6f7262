Partial Class Mainform

    'PLACEHOLDER: to be written
    Private Sub InitializeComponentPart13()
    End Sub

End Class
